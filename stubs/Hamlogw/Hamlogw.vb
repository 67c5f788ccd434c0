' Stand-in for Turbo HAMLOG/Win (Hamlogw.exe), a Windows logging program that cannot run here.
' It only opens its window, so that "Hamlog-exe Test" (Button1) has a program to start and find.
Imports System.Windows.Forms

Module Hamlogw
    Sub Main()
        Application.Run(New Form With {.Text = "Turbo HAMLOG/Win"})
    End Sub
End Module
