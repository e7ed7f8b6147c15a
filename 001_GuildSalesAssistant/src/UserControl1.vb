''' <summary>
''' A user control type whose body here adds no members or behavior.
''' </summary>
Public Class UserControl1

End Class
