/*
 * Reads two per-user registry locations when the form loads and shows in two status boxes whether
 * each holds an SVPath value. The reset button deletes both subkeys under HKCU\Software, and the
 * quit button exits. RichTextBox2 always reports on ShopAssist and RichTextBox1 on GSANOGUI, both
 * on load and after a reset.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;


namespace WindowsApplication1
{
    public partial class Form1 : System.Windows.Forms.Form
    {

        public Form1()
        {
            // The handler is attached here, so Form1_Load runs later, when the form is shown,
            // after InitializeComponent has created the text boxes it writes to.
            Load += Form1_Load;
            InitializeComponent();
        }
        public object regKey1;
        public object regKey2;
        private void Form1_Load(object sender, EventArgs e)
        {
            // GetValue returns the given default, null, when the key or the SVPath value does not
            // exist. Both fields are reused by Button1_Click to hold the opened Software key.
            regKey1 = My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\ShopAssist", "SVPath", null);
            regKey2 = My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\GSANOGUI", "SVPath", null);
            if (Operators.ConditionalCompareObjectNotEqual(regKey1, null, false))
            {
                RichTextBox2.Text = "GSA Settings Found";
            }
            else
            {
                RichTextBox2.Text = "Nothing Found For GSA";
            }

            if (Operators.ConditionalCompareObjectNotEqual(regKey2, null, false))
            {
                RichTextBox1.Text = "GSA (No GUI) Setttings Found";
            }
            else
            {
                RichTextBox1.Text = "Nothing Found For GSA (No GUI)";
            }
        }

        private void Button1_Click(object sender, EventArgs e)
        {
            regKey2 = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("software", true);
            // Passing false makes DeleteSubKey skip the exception when the subkey is already
            // absent, so a reset can be repeated.
            NewLateBinding.LateCall(regKey2, null, "DeleteSubKey", new object[] { "GSANOGUI", false }, null, null, null, true);
            NewLateBinding.LateCall(regKey2, null, "Close", new object[] { }, null, null, null, true);
            RichTextBox1.Text = "Settings Deleted";
            regKey1 = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("software", true);
            NewLateBinding.LateCall(regKey1, null, "DeleteSubKey", new object[] { "ShopAssist", false }, null, null, null, true);
            NewLateBinding.LateCall(regKey1, null, "Close", new object[] { }, null, null, null, true);
            RichTextBox2.Text = "Settings Deleted";
            Interaction.MsgBox("All registry entries for GSA have been deleted.", MsgBoxStyle.OkOnly, "Guild Sales Assistant");
        }

        private void Button2_Click(object sender, EventArgs e)
        {
            Application.Exit();
        }
    }


}
