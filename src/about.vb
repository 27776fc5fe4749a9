Public Class about
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Label1.Text = Application.ProductName
        Label2.Text = "Version " & GetType(about).Assembly.GetName().Version.ToString
    End Sub

End Class
