Public Class About

    ' Ver holds the program's version from the start: the update check reads it before the
    ' dialog is ever shown.
    Public Sub New()
        InitializeComponent()
        Ver.Text = GetType(About).Assembly.GetName().Version.ToString
    End Sub

End Class
