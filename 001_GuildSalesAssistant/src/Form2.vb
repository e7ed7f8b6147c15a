' Launches a calculator as a child process and disables this form while it runs. Form2_Load()
' starts the process, hooks ProcessExited and clears two style bits on the calculator's main
' window. When the process ends, ProcessExited re-enables the form through ShowForm, closes it and
' disposes the process. killprocess separately ends processes by name.
Imports System.Runtime.InteropServices
Imports System.IO
Imports Microsoft.Win32

Public Class Form2

    Const GWL_STYLE As Integer = (-16)
    <DllImport("user32.dll", EntryPoint:="SetWindowLong")> _
    Private Shared Function SetWindowLong(ByVal hWnd As IntPtr,
    ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    End Function
    <DllImport("user32.dll", EntryPoint:="GetWindowLong")> _
    Private Shared Function GetWindowLong(ByVal hWnd As IntPtr,
        ByVal nIndex As Integer) As Integer
    End Function
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Long
    Public Sub ProcessExited(ByVal sender As Object, ByVal e As EventArgs)
        Dim d As New Del(AddressOf ShowForm)
        Me.Invoke(d)
        Me.Close()
        CType(sender, Process).Dispose()
    End Sub




    Private Delegate Sub Del()

    Public Sub ShowForm()
        Me.Enabled = True
        Me.WindowState = FormWindowState.Normal
        AppActivate(Me.Text)
    End Sub
    Public Sub Form2_Load()
        Dim p As Process = New Process()
        ' The Calculator Plus install path is preferred when present; otherwise the bare name
        ' Calc.exe is passed to the system to locate.
        If System.IO.File.Exists("C:\Program Files (x86)\Microsoft Calculator Plus\CalcPlus.exe") Then
            p.StartInfo.FileName = "C:\Program Files (x86)\Microsoft Calculator Plus\CalcPlus.exe"
        Else
            p.StartInfo.FileName = "Calc.exe"
        End If
        AddHandler p.Exited, AddressOf ProcessExited
        ' Raises Exited on this form's thread, which alone may close it.
        p.SynchronizingObject = Me
        Me.Enabled = False
        ' Without this flag Exited is never raised, so the form would stay disabled.
        p.EnableRaisingEvents = True
        p.Start()


        ' Waiting for input idle gives the process time to create the main window whose handle is
        ' read next.
        p.WaitForInputIdle()

        Dim hwnd As IntPtr = p.MainWindowHandle
        Dim dwndLong As Long
        dwndLong = GetWindowLong(hwnd, GWL_STYLE)
        ' The masks clear style bits 0x20000 and 0x10000, leaving every other bit unchanged.
        dwndLong = dwndLong And &HFFFDFFFF And &HFFFEFFFF

        SetWindowLong(hwnd, GWL_STYLE, CInt(dwndLong))
    End Sub

    Public Sub close_app()

    End Sub

    ''' <summary>
    ''' Compares names exactly, without the .exe extension, and kills every match.
    ''' </summary>
    Public Sub killprocess(ByVal processname As String)
        Dim items As System.Diagnostics.Process() = System.Diagnostics.Process.GetProcesses
        For index As Integer = 0 To items.GetUpperBound(0)
            If items(index).ProcessName = processname Then
                items(index).Kill()
            End If
        Next
    End Sub
    
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
