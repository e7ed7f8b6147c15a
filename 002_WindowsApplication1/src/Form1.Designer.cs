using Microsoft.VisualBasic;
using System;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;

namespace WindowsApplication1
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class Form1 : System.Windows.Forms.Form
    {

        // Form overrides dispose to clean up the component list.
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        // Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            var resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            PictureBox1 = new System.Windows.Forms.PictureBox();
            GroupBox1 = new System.Windows.Forms.GroupBox();
            RichTextBox1 = new System.Windows.Forms.RichTextBox();
            RichTextBox2 = new System.Windows.Forms.RichTextBox();
            Button1 = new System.Windows.Forms.Button();
            Button2 = new System.Windows.Forms.Button();
            ((System.ComponentModel.ISupportInitialize)PictureBox1).BeginInit();
            GroupBox1.SuspendLayout();
            this.SuspendLayout();
            // 
            // PictureBox1
            // 
            PictureBox1.ErrorImage = null;
            PictureBox1.Image = (System.Drawing.Image)resources.GetObject("PictureBox1.Image");
            PictureBox1.InitialImage = (System.Drawing.Image)resources.GetObject("PictureBox1.InitialImage");
            PictureBox1.Location = new System.Drawing.Point(248, 0);
            PictureBox1.Name = "PictureBox1";
            PictureBox1.Size = new System.Drawing.Size(89, 77);
            PictureBox1.TabIndex = 8;
            PictureBox1.TabStop = false;
            // 
            // GroupBox1
            // 
            GroupBox1.Controls.Add(RichTextBox1);
            GroupBox1.Controls.Add(RichTextBox2);
            GroupBox1.Location = new System.Drawing.Point(3, 12);
            GroupBox1.Name = "GroupBox1";
            GroupBox1.Size = new System.Drawing.Size(245, 85);
            GroupBox1.TabIndex = 9;
            GroupBox1.TabStop = false;
            GroupBox1.Text = "GSA Status On Computer";
            // 
            // RichTextBox1
            // 
            RichTextBox1.BackColor = System.Drawing.Color.Black;
            RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            RichTextBox1.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)0));
            RichTextBox1.ForeColor = System.Drawing.Color.Gold;
            RichTextBox1.HideSelection = false;
            RichTextBox1.Location = new System.Drawing.Point(9, 55);
            RichTextBox1.Multiline = false;
            RichTextBox1.Name = "RichTextBox1";
            RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None;
            RichTextBox1.Size = new System.Drawing.Size(230, 20);
            RichTextBox1.TabIndex = 2;
            RichTextBox1.Text = "";
            // 
            // RichTextBox2
            // 
            RichTextBox2.BackColor = System.Drawing.Color.Black;
            RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            RichTextBox2.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)0));
            RichTextBox2.ForeColor = System.Drawing.Color.Gold;
            RichTextBox2.HideSelection = false;
            RichTextBox2.Location = new System.Drawing.Point(9, 29);
            RichTextBox2.Multiline = false;
            RichTextBox2.Name = "RichTextBox2";
            RichTextBox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None;
            RichTextBox2.Size = new System.Drawing.Size(230, 20);
            RichTextBox2.TabIndex = 1;
            RichTextBox2.Text = "";
            // 
            // Button1
            // 
            Button1.Location = new System.Drawing.Point(3, 105);
            Button1.Name = "Button1";
            Button1.Size = new System.Drawing.Size(245, 26);
            Button1.TabIndex = 10;
            Button1.Text = "Reset / Uninstall Settings";
            Button1.UseVisualStyleBackColor = true;
            // 
            // Button2
            // 
            Button2.Location = new System.Drawing.Point(260, 89);
            Button2.Name = "Button2";
            Button2.Size = new System.Drawing.Size(67, 42);
            Button2.TabIndex = 11;
            Button2.Text = "Quit";
            Button2.UseVisualStyleBackColor = true;
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 13.0f);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(336, 138);
            this.Controls.Add(Button2);
            this.Controls.Add(Button1);
            this.Controls.Add(GroupBox1);
            this.Controls.Add(PictureBox1);
            this.Name = "Form1";
            this.Text = "Guild Sales Assistant Reset Tool";
            ((System.ComponentModel.ISupportInitialize)PictureBox1).EndInit();
            GroupBox1.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        internal virtual PictureBox PictureBox1 { get; set; }
        internal virtual GroupBox GroupBox1 { get; set; }
        internal virtual RichTextBox RichTextBox1 { get; set; }
        internal virtual RichTextBox RichTextBox2 { get; set; }

        private Button _Button1;

        internal virtual Button Button1
        {
            get
            {
                return _Button1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler withEventsField__Button1_Click = Button1_Click;
                if (_Button1 != null)
                {
                    _Button1.Click -= withEventsField__Button1_Click;
                }
                _Button1 = value;
                if (_Button1 != null)
                {
                    _Button1.Click += withEventsField__Button1_Click;
                }
            }
        }

        private Button _Button2;

        internal virtual Button Button2
        {
            get
            {
                return _Button2;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                EventHandler withEventsField__Button2_Click = Button2_Click;
                if (_Button2 != null)
                {
                    _Button2.Click -= withEventsField__Button2_Click;
                }
                _Button2 = value;
                if (_Button2 != null)
                {
                    _Button2.Click += withEventsField__Button2_Click;
                }
            }
        }
    }
}
