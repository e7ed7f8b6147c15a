<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Leeloo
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Leeloo))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TransparentRichTextBox4 = New GuildSalesAssistant.TransparentRichTextBox()
        Me.TransparentRichTextBox3 = New GuildSalesAssistant.TransparentRichTextBox()
        Me.TransparentRichTextBox1 = New GuildSalesAssistant.TransparentRichTextBox()
        Me.TransparentRichTextBox2 = New GuildSalesAssistant.TransparentRichTextBox()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'TransparentRichTextBox4
        '
        Me.TransparentRichTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TransparentRichTextBox4.Enabled = False
        Me.TransparentRichTextBox4.ForeColor = System.Drawing.Color.Yellow
        Me.TransparentRichTextBox4.Location = New System.Drawing.Point(195, 146)
        Me.TransparentRichTextBox4.Name = "TransparentRichTextBox4"
        Me.TransparentRichTextBox4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.TransparentRichTextBox4.Size = New System.Drawing.Size(140, 26)
        Me.TransparentRichTextBox4.TabIndex = 3
        Me.TransparentRichTextBox4.Text = "Written by lanlaRix"
        '
        'TransparentRichTextBox3
        '
        Me.TransparentRichTextBox3.BackColor = System.Drawing.Color.Black
        Me.TransparentRichTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TransparentRichTextBox3.CausesValidation = False
        Me.TransparentRichTextBox3.Font = New System.Drawing.Font("Engravers MT", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TransparentRichTextBox3.ForeColor = System.Drawing.Color.Yellow
        Me.TransparentRichTextBox3.HideSelection = False
        Me.TransparentRichTextBox3.Location = New System.Drawing.Point(1, 3)
        Me.TransparentRichTextBox3.Name = "TransparentRichTextBox3"
        Me.TransparentRichTextBox3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.TransparentRichTextBox3.Size = New System.Drawing.Size(92, 87)
        Me.TransparentRichTextBox3.TabIndex = 2
        Me.TransparentRichTextBox3.Text = "loading database"
        '
        'TransparentRichTextBox1
        '
        Me.TransparentRichTextBox1.BackColor = System.Drawing.Color.Black
        Me.TransparentRichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TransparentRichTextBox1.Enabled = False
        Me.TransparentRichTextBox1.Font = New System.Drawing.Font("Elephant", 18.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TransparentRichTextBox1.ForeColor = System.Drawing.Color.Gold
        Me.TransparentRichTextBox1.Location = New System.Drawing.Point(7, 115)
        Me.TransparentRichTextBox1.Name = "TransparentRichTextBox1"
        Me.TransparentRichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.TransparentRichTextBox1.Size = New System.Drawing.Size(301, 32)
        Me.TransparentRichTextBox1.TabIndex = 0
        Me.TransparentRichTextBox1.Text = "Guild Sales Assistant"
        '
        'TransparentRichTextBox2
        '
        Me.TransparentRichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TransparentRichTextBox2.Enabled = False
        Me.TransparentRichTextBox2.ForeColor = System.Drawing.Color.Yellow
        Me.TransparentRichTextBox2.Location = New System.Drawing.Point(228, 1)
        Me.TransparentRichTextBox2.Name = "TransparentRichTextBox2"
        Me.TransparentRichTextBox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.TransparentRichTextBox2.Size = New System.Drawing.Size(89, 26)
        Me.TransparentRichTextBox2.TabIndex = 1
        Me.TransparentRichTextBox2.Text = ""
        '
        'Leeloo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.leeloo2
        Me.ClientSize = New System.Drawing.Size(303, 162)
        Me.Controls.Add(Me.TransparentRichTextBox4)
        Me.Controls.Add(Me.TransparentRichTextBox3)
        Me.Controls.Add(Me.TransparentRichTextBox1)
        Me.Controls.Add(Me.TransparentRichTextBox2)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Leeloo"
        Me.Text = "Welcome To Guild Sales Assistant!!"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TransparentRichTextBox1 As TransparentRichTextBox
    Friend WithEvents TransparentRichTextBox2 As TransparentRichTextBox
    Friend WithEvents TransparentRichTextBox3 As TransparentRichTextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TransparentRichTextBox4 As TransparentRichTextBox
End Class
