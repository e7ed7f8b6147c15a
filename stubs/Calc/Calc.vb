' Stand-in for the Windows calculator, which Form2 starts as Calc.exe: it only opens a window
' titled "Calculator" and ends when that window is closed.
Module Calc
    Sub Main()
        Application.Run(New Form With {.Text = "Calculator"})
    End Sub
End Module
