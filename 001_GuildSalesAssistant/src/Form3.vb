' Shows a settings dialog that keeps preferences in two places. Some are flags held on Form1 and
' mirrored to values under the current user's registry key. Two are entries in the text file that
' Form1.usersettings points to. Load parses that file into UserArch, remembers which rows hold the
' memory limit and the pregame video flag, and fills the combo boxes while FirstGrab stops their
' change handlers from writing back. After load, each checkbox or combo change is written at once,
' and closing the form by any means but Button2 writes all five checkbox flags again.
Imports System.IO
Imports System.ComponentModel
Imports Microsoft.Win32

Public Class Form3

    ''' <summary>
    ''' Index into UserArch of the memory limit row; it stays 0 if no such row is found.
    ''' </summary>
    Private luarow As Integer
    ''' <summary>
    ''' True only while Form3_Load fills the combo boxes, so their change handlers skip rewriting
    ''' the settings file.
    ''' </summary>
    Private Property FirstGrab As Boolean
    Public Event LinkClicked As LinkLabelLinkClickedEventHandler
    Private Property OldLua As String
    Private Property NewLua As String
    ''' <summary>
    ''' Set by Button2 so the Closing handler skips writing the checkbox flags.
    ''' </summary>
    Private Property nochange As Boolean


    ''' <summary>
    ''' Copies each checkbox state into the matching Form1 flag and registry value; the change
    ''' handlers already did this as boxes were toggled, so this pass repeats the current states.
    ''' </summary>
    Private Sub Form3_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        If nochange = False Then
            If CheckBox1.Checked = True Then
                Form1.ArchiveMode = True
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "Arch", Form1.ArchiveMode)

            Else
                Form1.ArchiveMode = False
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "Arch", Form1.ArchiveMode)

            End If

            If CheckBox2.Checked = True Then
                Form1.autoload = True
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "Auto", Form1.autoload)

            Else
                Form1.autoload = False
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "Auto", Form1.autoload)

            End If

            If TaxBox.Checked = True Then
                Form1.UseTax = True
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "Tax", Form1.UseTax)


            Else
                Form1.UseTax = False
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "Tax", Form1.UseTax)

            End If

            If DateRangeBox.Checked = True Then
                Form1.DateRange = True
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "DateRange", Form1.DateRange)


            Else
                Form1.DateRange = False
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "DateRange", Form1.DateRange)

            End If

            If CheckBox3.Checked = True Then
                Form1.SetDataSort = True
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "DateSort", Form1.SetDataSort)


            Else
                Form1.SetDataSort = False
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "DateSort", Form1.SetDataSort)

            End If
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        nochange = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Writes the flag at once rather than waiting for close, so Form1 sees the change while this
    ''' form is still open.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        If CheckBox1.Checked = True Then
            Form1.ArchiveMode = True
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "Arch", Form1.ArchiveMode)

        Else
            Form1.ArchiveMode = False
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "Arch", Form1.ArchiveMode)

        End If

    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        If CheckBox2.Checked = True Then
            Form1.autoload = True
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "Auto", Form1.autoload)
            ' Checking also enables Form1.Button3; unchecking leaves that button as it is.
            Form1.Button3.Enabled = True
        Else
            Form1.autoload = False
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "Auto", Form1.autoload)
        End If
    End Sub
    Private Sub DateRangeBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateRangeBox.CheckedChanged
        If DateRangeBox.Checked = True Then
            Form1.DateRange = True
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "DateRange", Form1.DateRange)
            DateRangeBox.Enabled = True
            ' When Form1.Button3 reads exactly "All Sales Today", its caption is left alone;
            ' otherwise the caption switches to match the mode and daychange is called so Form1
            ' updates.
            If Form1.Button3.Text <> "All Sales Today" Then
                Form1.Button3.Text = "Choose Time Frame"
                Form1.daychange()
            End If
        Else
            Form1.DateRange = False
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "DateRange", Form1.DateRange)
            If Form1.Button3.Text <> "All Sales Today" Then
                Form1.Button3.Text = "Choose Another Day"
                Form1.daychange()
            End If
        End If
    End Sub
    Public Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            Form1.SetDataSort = True
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "DateSort", Form1.SetDataSort)
            CheckBox3.Enabled = True
        Else
            Form1.SetDataSort = False
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "DateSort", Form1.SetDataSort)
        End If
    End Sub
    Private Sub TaxBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaxBox.CheckedChanged
        If TaxBox.Checked = True Then
            Form1.UseTax = True
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "Tax", Form1.UseTax)
            TaxBox.Enabled = True
        Else
            Form1.UseTax = False
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "Tax", Form1.UseTax)

        End If
    End Sub
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FirstGrab = True
        ' File.ReadAllLines throws if the settings file is missing, before any control below is
        ' filled.
        UserArch = File.ReadAllLines(Form1.usersettings)

        ' Maps the stored day count to a list index: 0 to 0, -90 to 1, -60 to 2, -30 to 3, and any
        ' other value leaves the selection unchanged. Each assignment that changes the index runs
        ' ComboBox3_SelectedIndexChanged, which writes the same value back without prompting
        ' because PurgeValue is not 0 there.
        If Form1.PurgeValue = 0 Then ComboBox3.SelectedIndex = 0
        If Form1.PurgeValue = -90 Then ComboBox3.SelectedIndex = 1
        If Form1.PurgeValue = -60 Then ComboBox3.SelectedIndex = 2
        If Form1.PurgeValue = -30 Then ComboBox3.SelectedIndex = 3

        For i = 0 To UserArch.Length - 1
            ' The value is the third space-separated token with double quotes stripped; a row
            ' reading, say, SET LuaMemoryLimitMB "128" gives 128, which is shown in ComboBox1 and
            ' kept in OldLua as the text to replace later.
            If InStr(UserArch(i), "LuaMemoryLimitMB") > 0 Then
                luarow = i
                LuaSplit = Split(UserArch(i), " ")
                ComboBox1.Text = Replace(LuaSplit(2), Chr(34), "")
                OldLua = Replace(LuaSplit(2), Chr(34), "")
            End If

            If InStr(UserArch(i), "SkipPregameVideos") > 0 Then
                SkipRow = i
                PreGameVidoes = Split(UserArch(i), " ")
                ' The stripped text is compared with 0 as a number, so "0" selects index 0 and any
                ' other number selects index 1.
                If Replace(PreGameVidoes(2), Chr(34), "") = 0 Then
                    ComboBox2.SelectedIndex = 0
                Else

                    ComboBox2.SelectedIndex = 1
                End If




                OldSkip = Replace(PreGameVidoes(2), Chr(34), "")
                ' Setting i to the last index ends the loop once this row is found, so a memory
                ' limit row placed after it is not read.
                i = UserArch.Length - 1
            End If

        Next

        ' From here on, combo box changes are written to the file.
        FirstGrab = False


        ' Checking CheckBox1 fires its handler, so archive mode is turned on and written to the
        ' registry on every load.
        CheckBox1.Checked = True

        ' Only true flags are applied; a false flag leaves its box as it is. Each check fires the
        ' box's handler, which writes the value again and, for DateRangeBox, updates
        ' Form1.Button3.
        If Form1.autoload = True Then
            CheckBox2.Checked = True
        End If

        If Form1.UseTax = True Then
            TaxBox.Checked = True
        End If

        If Form1.DateRange = True Then
            DateRangeBox.Checked = True
        End If

        If Form1.SetDataSort = True Then
            CheckBox3.Checked = True
        End If

    End Sub
    ''' <summary>
    ''' Lines of the settings file as read at load; the combo handlers edit single rows of this
    ''' array and rewrite the whole file from it.
    ''' </summary>
    Private Property UserArch As String()
    Private Property LuaSplit As String()
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
    End Sub

    Private Sub ComboBox1_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedValueChanged

        If FirstGrab = False Then
            ' String.Replace swaps every occurrence of the old value in that row, for example 128
            ' to 256. The whole file is then rewritten, and OldLua is updated so the next change
            ' finds the current text.
            UserArch(luarow) = UserArch(luarow).Replace(OldLua, ComboBox1.Text)
            File.WriteAllLines(Form1.usersettings, UserArch)
            OldLua = ComboBox1.Text
        End If


    End Sub
    ''' <summary>
    ''' Needs Yes on both prompts; Cancel or No on either leaves the registry as it is.
    ''' </summary>
    Private Sub UninstButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UninstButton.Click


        'creates a messagebox and checks the answer at the same time.
        Dim Answer As Integer = CInt(MessageBox.Show("Are you sure you want to remove all GSA settings?", "Guild Sales Assistant", MessageBoxButtons.YesNoCancel))
        If Answer = vbYes Then
            Dim Answer2 As Integer = CInt(MessageBox.Show("Are you sure?" & vbNewLine & vbNewLine & _
"Your database will be still exist but the registry settings will be deleted.", "Guild Sales Assistant", _
                                                          MessageBoxButtons.YesNo))

            If Answer2 = vbYes Then
                ' DeleteSubKey with False passes over an absent ShopAssist. Closing this form
                ' afterwards by any way but Cancel writes the checkbox values again and re-creates
                ' the key.
                Dim rootKey As RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
                rootKey.DeleteSubKey("ShopAssist", False)
                rootKey.Close()

                MsgBox("All registry entries for GSA have been deleted.", MsgBoxStyle.OkOnly, "Guild Sales Assistant")
            End If

        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click


        MsgBox("This option will adjust how much memory you reserve for AddOns." & vbNewLine & vbNewLine & "It’s a convenient way to change the value in your UserSettings.txt file." & vbNewLine & vbNewLine & vbNewLine & "Whatever value is in the drop down box is your current setting.", MsgBoxStyle.OkOnly, "Guild Sales Assistant")


    End Sub

    ''' <summary>
    ''' Toggles the list background between White and Gray, stores the name under ListBackOn and
    ''' restyles this button to show the current choice; only the White branch sets the button's
    ''' back color.
    ''' </summary>
    Private Sub Button4_Click() Handles Button4.Click


        If Form1.TheBackColor = "White" Then
            Form1.TheBackColor = "Gray"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "ListBackOn", Form1.TheBackColor)
            Form1.ListView1.BackColor = System.Drawing.Color.LightGray
            Button4.ForeColor = System.Drawing.Color.Blue
            Button4.Text = "Gray"

        Else
            Form1.TheBackColor = "White"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "ListBackOn", Form1.TheBackColor)
            Form1.ListView1.BackColor = System.Drawing.Color.White
            Button4.ForeColor = System.Drawing.Color.White
            Button4.Text = "White"
            Button4.BackColor = System.Drawing.Color.DarkGray
        End If

    End Sub


    ''' <summary>
    ''' Opens the default mail client through the shell with a prefilled subject.
    ''' </summary>
    Private Sub linkLabel1_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("mailto:feedback@mail.example?subject=GSA Feedback")

    End Sub
    ''' <summary>
    ''' Entry point that runs the message loop with Form1 as the main form, so the application ends
    ''' when that form closes.
    ''' </summary>
    <System.STAThreadAttribute()> _
Public Shared Sub Main()
        System.Windows.Forms.Application.Run(Form1)
    End Sub
    ''' <summary>
    ''' Copies the database only when a retention limit is selected, the database exists and no
    ''' auto backup exists yet, so the first backup is kept.
    ''' </summary>
    Private Sub Backup_Once()
        If ComboBox3.SelectedIndex > 0 Then
            If Not File.Exists(Form1.savedpath & "GSA_Datase_Auto_Backup.lua") And File.Exists(Form1.savedpath & "GuildSalesAssistantDB.lua") Then
                File.Copy(Form1.savedpath & "GuildSalesAssistantDB.lua", Form1.savedpath & "GSA_Datase_Auto_Backup.lua", True)
            End If

        End If

    End Sub
    ''' <summary>
    ''' Copies the database file and the settings file into a folder the user picks, under fixed
    ''' .bak names that overwrite earlier copies in that folder.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click   'Backup your data button

        Dim GsaDBPath = Form1.savedpath & "GuildSalesAssistantDB.lua"
        Dim GsaSettingPath = Form1.savedpath & "GuildSalesAssistant.lua"
        Dim GsaDBBak = "GuildSalesAssistantDB.bak"
        Dim GsaSettingBak = "GuildSalesAssistan.bak"

        Dim fbd As FolderBrowserDialog = New FolderBrowserDialog()
        Dim path
        fbd.SelectedPath = Form1.homedrive & Form1.homepath
        fbd.ShowNewFolderButton = True
        fbd.Description = "Select the location you would like to backup your database."

        If fbd.ShowDialog() = DialogResult.OK Then
            path = fbd.SelectedPath
        End If

        ' If the dialog is cancelled, path stays Nothing and Directory.Exists returns False, so
        ' the error message is shown; it is also shown when either source file is missing.
        If IO.Directory.Exists(path) And File.Exists(GsaDBPath) And File.Exists(GsaSettingPath) Then

            GsaDBBak = path & "\" & GsaDBBak
            GsaSettingBak = path & "\" & GsaSettingBak
            File.Copy(GsaDBPath, GsaDBBak, True)
            File.Copy(GsaSettingPath, GsaSettingBak, True)
            MsgBox("Backup of GSA database files were created.", vbOKOnly, "Guild Sales Assistant")

        Else
            MsgBox("There was an issue creating your backups.", MsgBoxStyle.Critical, "Guild Sales Assistant")
        End If


    End Sub
    ''' <summary>
    ''' Tokens of the pregame video row, its index and its current value text, kept for
    ''' ComboBox2_SelectedIndexChanged.
    ''' </summary>
    Private Property PreGameVidoes As String()
    Private Property SkipRow As Integer
    Private Property OldSkip As String

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged


        If FirstGrab = False Then
            ' The selected index itself, 0 or 1, is written as the new value, and OldSkip takes it
            ' so a later change replaces the right text.
            UserArch(SkipRow) = UserArch(SkipRow).Replace(OldSkip, ComboBox2.SelectedIndex)
            File.WriteAllLines(Form1.usersettings, UserArch)
            OldSkip = CStr(ComboBox2.SelectedIndex)
        End If

    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged

        ' Confirmation is asked only when moving from keeping data forever to a limit while no
        ' auto backup exists yet; Yes makes that one-time backup.
        If ComboBox3.SelectedIndex > 0 And Form1.PurgeValue = 0 And Not (File.Exists(Form1.savedpath & "GSA_Datase_Auto_Backup.lua")) Then
            Dim Answer As MsgBoxResult = MsgBox("This change is irreversable." & vbNewLine & "Select Yes if you are sure", MsgBoxStyle.YesNo, "Caution")
            Select Case Answer
                Case MsgBoxResult.Yes
                    Call Backup_Once()
                    MsgBox("This setting will be active after you restart the program.", MsgBoxStyle.Information, "GSA Notification")
                Case MsgBoxResult.No
                    ' Resetting the index runs this handler again with index 0, which stores 0 in
                    ' PurgeValue and the registry before this call exits.
                    ComboBox3.SelectedIndex = 0
                    Exit Sub
            End Select
        End If

        ' Indexes map to negative day counts: 0 to 0, 1 to -90, 2 to -60, 3 to -30.
        If ComboBox3.SelectedIndex = 0 Then
            Form1.PurgeValue = 0
            ComboBox3.Text = "Keep Data Forever"
        End If

        If ComboBox3.SelectedIndex = 1 Then
            Form1.PurgeValue = -90
            ComboBox3.Text = "Only Keep 90 Days"
        End If

        If ComboBox3.SelectedIndex = 2 Then
            Form1.PurgeValue = -60
            ComboBox3.Text = "Only Keep 60 Days"
        End If

        If ComboBox3.SelectedIndex = 3 Then
            Form1.PurgeValue = -30
            ComboBox3.Text = "Only Keep 30 Days"
        End If

        ' Written for every selection, including each one made during load.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\ShopAssist", "PurgeValue", Form1.PurgeValue)

    End Sub

    ''' <summary>
    ''' Opens a web page through the shell's default handler.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://www.esoui.com/downloads/info1341-GuildSalesMasterforMasterMerchant.html")
    End Sub

End Class
