Imports System.IO
Imports System.Text.RegularExpressions

Public Class Form1

    Public ArchiveMode As Boolean
    Public autoload As Boolean
    Public UseTax As Boolean
    Public DateRange As Boolean
    Public SetDataSort As Boolean
    Public PurgeValue As Integer
    Public TheBackColor As String
    Public usersettings As String
    Public savedpath As String
    Public homedrive As String
    Public homepath As String

    ' One entry per sale of GuildSalesAssistantDB.lua: each field name with its Lua value as the
    ' file writes it. Nothing until the database is first loaded.
    Private sales As List(Of Dictionary(Of String, String))

    ''' <summary>
    ''' Reads the settings that Form3 writes to the registry. A missing value reads as False, 0 or
    ''' "White"; a missing SVPath is set to the game's SavedVariables folder under the home folder.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Const key As String = "HKEY_CURRENT_USER\Software\ShopAssist"
        homedrive = Environ("HOMEDRIVE")
        homepath = Environ("HOMEPATH")

        savedpath = My.Computer.Registry.GetValue(key, "SVPath", Nothing)
        If savedpath Is Nothing Then
            savedpath = homedrive & homepath & "\Documents\Elder Scrolls Online\live\SavedVariables\"
            My.Computer.Registry.SetValue(key, "SVPath", savedpath)
        End If
        ' UserSettings.txt lies in the folder above SavedVariables.
        usersettings = Strings.Left(savedpath, InStrRev(savedpath, "\", Len(savedpath) - 1)) & "UserSettings.txt"
        ' Without the saved variables of the add-on that Form6 links to, no new sales come in.
        If Not File.Exists(savedpath & "MasterMerchant.lua") Then
            Form6.Show()
        End If

        ArchiveMode = My.Computer.Registry.GetValue(key, "Arch", False)
        autoload = My.Computer.Registry.GetValue(key, "Auto", False)
        UseTax = My.Computer.Registry.GetValue(key, "Tax", False)
        DateRange = My.Computer.Registry.GetValue(key, "DateRange", False)
        SetDataSort = My.Computer.Registry.GetValue(key, "DateSort", False)
        PurgeValue = My.Computer.Registry.GetValue(key, "PurgeValue", 0)
        TheBackColor = If(My.Computer.Registry.GetValue(key, "ListBackOn", Nothing), "White")
        If TheBackColor = "Gray" Then
            ListView1.BackColor = System.Drawing.Color.LightGray
        Else
            ListView1.BackColor = System.Drawing.Color.White
        End If

        If autoload = True Then
            daychange()
        End If
    End Sub

    ''' <summary>
    ''' Lists the sales of the day selected in MonthCalendar1, or with DateRange of its whole
    ''' selection, loading the database first if it is not loaded yet.
    ''' </summary>
    Public Sub daychange()
        If sales Is Nothing Then LoadDatabase()

        Dim first As Date = MonthCalendar1.SelectionStart.Date
        Dim last As Date = If(DateRange, MonthCalendar1.SelectionEnd.Date, first)
        Dim shown = sales.Where(Function(sale) SaleDate(sale).Date >= first And SaleDate(sale).Date <= last)
        If SetDataSort = True Then shown = shown.OrderBy(Function(sale) SaleDate(sale))

        ListView1.Items.Clear()
        For Each sale In shown
            Dim price As Double = Val(sale("price"))
            ' The guild trader keeps 8% of the price.
            If UseTax = True Then price = price * 0.92
            ListView1.Items.Add(New ListViewItem(New String() {SaleDate(sale).ToString(), LuaText(sale("item")), sale("quantity"), price.ToString(), LuaText(sale("buyer")), LuaText(sale("seller")), LuaText(sale("guild"))}))
        Next

        If DateRange = True Then
            Button3.Text = "Choose Time Frame"
        Else
            Button3.Text = "Choose Another Day"
        End If
    End Sub

    ''' <summary>
    ''' Reads savedpath's GuildSalesAssistantDB.lua while the splash is shown; a missing file gives
    ''' no sales. With a retention limit (PurgeValue below 0) the older sales are dropped and the
    ''' file is written back without them.
    ''' </summary>
    Private Sub LoadDatabase()
        Dim database As String = savedpath & "GuildSalesAssistantDB.lua"
        sales = New List(Of Dictionary(Of String, String))
        Leeloo.Show()
        Leeloo.Refresh()

        If File.Exists(database) Then
            Dim sale As Dictionary(Of String, String) = Nothing
            For Each line As String In File.ReadAllLines(database)
                Dim field As Match = Regex.Match(line, "^\s*\[""(\w+)""\]\s*=\s*(.+?),?\s*$")
                If Regex.IsMatch(line, "^\s*\[\d+\]\s*=") Then
                    sale = New Dictionary(Of String, String)
                    sales.Add(sale)
                    ' Lets the splash's timer add its dots while the sales load.
                    Application.DoEvents()
                ElseIf field.Success And sale IsNot Nothing Then
                    sale(field.Groups(1).Value) = field.Groups(2).Value
                End If
            Next

            If PurgeValue < 0 AndAlso sales.RemoveAll(Function(old) SaleDate(old) < Today.AddDays(PurgeValue)) > 0 Then
                Dim lines As New List(Of String) From {"GuildSalesAssistantDB =", "{", "    [""sales""] =", "    {"}
                For i = 0 To sales.Count - 1
                    lines.Add("        [" & (i + 1) & "] =")
                    lines.Add("        {")
                    For Each pair In sales(i)
                        lines.Add("            [""" & pair.Key & """] = " & pair.Value & ",")
                    Next
                    lines.Add("        },")
                Next
                lines.Add("    },")
                lines.Add("}")
                File.WriteAllLines(database, lines)
            End If
        End If

        Leeloo.Close()
    End Sub

    ' The sale's Unix timestamp as local date and time.
    Private Function SaleDate(ByVal sale As Dictionary(Of String, String)) As Date
        Return DateTimeOffset.FromUnixTimeSeconds(CLng(sale("timestamp"))).LocalDateTime
    End Function

    ' A Lua string literal without its quotes and escapes; other values as they are.
    Private Function LuaText(ByVal value As String) As String
        If value.StartsWith("""") Then Return Regex.Unescape(value.Substring(1, value.Length - 2))
        Return value
    End Function

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        daychange()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' One calculator at a time: Form2 closes when the first exits and cannot wait on a second.
        If Form2.Visible Then Return
        Form2.Show()
        Try
            Form2.Form2_Load()
        Catch ex As EntryPointNotFoundException
            ' Without Windows' user32 (under Mono), the calculator keeps its minimize and maximize
            ' boxes; it runs all the same, and Form2 closes when it exits.
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Using options As New Form3
            options.ShowDialog(Me)
        End Using
    End Sub
End Class
