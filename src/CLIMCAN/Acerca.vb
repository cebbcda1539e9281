''' <summary>
''' Fills the version label with the assembly's version when the dialog is built.
''' </summary>
Public Class Acerca

    Public Sub New()
        InitializeComponent()

        uiLabVersion.Text = String.Format("Versión {0}", GetType(Acerca).Assembly.GetName().Version)
    End Sub

End Class
