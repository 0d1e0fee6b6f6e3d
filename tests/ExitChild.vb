''' <summary>
''' The child process of the Exit test: it runs the widget and clicks Exit once the window is shown.
''' </summary>
Module ExitChild
    Sub Main()
        Dim widget As New Form1
        AddHandler widget.Shown, Sub() widget.ExitToolStripMenuItem.PerformClick()
        Application.Run(widget)
    End Sub
End Module
