''' <summary>
''' Shows the gold price history, one row a price, read only.
''' </summary>
Public Class grid
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        DataGridView1.DataSource = MyData.Tables.Item("history")
    End Sub

End Class
