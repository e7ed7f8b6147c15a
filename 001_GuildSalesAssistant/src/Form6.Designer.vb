<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form6
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form6))
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.TransparentRichTextBox2 = New GuildSalesAssistant.TransparentRichTextBox()
        Me.TransparentRichTextBox1 = New GuildSalesAssistant.TransparentRichTextBox()
        Me.SuspendLayout()
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Red
        Me.LinkLabel1.Location = New System.Drawing.Point(159, 94)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(360, 24)
        Me.LinkLabel1.TabIndex = 25
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Click Here To Download Master Merchant"
        '
        'TransparentRichTextBox2
        '
        Me.TransparentRichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TransparentRichTextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TransparentRichTextBox2.ForeColor = System.Drawing.Color.Red
        Me.TransparentRichTextBox2.Location = New System.Drawing.Point(22, 151)
        Me.TransparentRichTextBox2.Name = "TransparentRichTextBox2"
        Me.TransparentRichTextBox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.TransparentRichTextBox2.Size = New System.Drawing.Size(619, 41)
        Me.TransparentRichTextBox2.TabIndex = 27
        Me.TransparentRichTextBox2.Text = "No new data will be collected until Master Merchant has been installed!" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) &
    Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TransparentRichTextBox1
        '
        Me.TransparentRichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TransparentRichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TransparentRichTextBox1.ForeColor = System.Drawing.Color.Red
        Me.TransparentRichTextBox1.Location = New System.Drawing.Point(12, 12)
        Me.TransparentRichTextBox1.Name = "TransparentRichTextBox1"
        Me.TransparentRichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.TransparentRichTextBox1.Size = New System.Drawing.Size(651, 79)
        Me.TransparentRichTextBox1.TabIndex = 26
        Me.TransparentRichTextBox1.Text = "The GSA in game GUI has been discontinued and Master Merchant is now the default " &
    "GUI." & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "Please click on the provided link to install Master Merchant." & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Form6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Navy
        Me.ClientSize = New System.Drawing.Size(668, 204)
        Me.Controls.Add(Me.TransparentRichTextBox2)
        Me.Controls.Add(Me.TransparentRichTextBox1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.ForeColor = System.Drawing.Color.Red
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form6"
        Me.Text = "GSA Requirment Missing"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents TransparentRichTextBox1 As TransparentRichTextBox
    Friend WithEvents TransparentRichTextBox2 As TransparentRichTextBox
End Class
