Public Class Options
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Shows the dialog on a tab page: 0 General, 1 Prices, 2 Registration.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal page As Integer) As DialogResult
        TabControl1.SelectedIndex = page
        Return ShowDialog()
    End Function

    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With MyData.Tables.Item("Options").Rows.Item(0)
            NumericUpDown1.Value = updatetimer
            ' DefaultUnits 1 is pennyweights, 2 grams and 3 ounces, the order of ComboBox1.
            ComboBox1.SelectedIndex = DefaultUnits - 1
            CheckBox1.Checked = DisableGraph
            ' The refinery % is kept as the fraction that AdjustPays multiplies by.
            NumericUpDown2.Value = .Item("ScrapBuyerPaysPercent") * 100
            NumericUpDown3.Value = ManualGold
            NumericUpDown4.Value = .Item("ManualSilver")
            TextBox1.Text = .Item("RegisteredName").ToString
            TextBox2.Text = .Item("RegistrationKey").ToString
        End With
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        With MyData.Tables.Item("Options").Rows.Item(0)
            updatetimer = NumericUpDown1.Value
            .Item("updatetimer") = updatetimer
            If DefaultUnits <> ComboBox1.SelectedIndex + 1 Then UpdateUnits = True
            DefaultUnits = ComboBox1.SelectedIndex + 1
            .Item("DefaultUnits") = DefaultUnits
            DisableGraph = CheckBox1.Checked
            .Item("DisableGraph") = DisableGraph
            .Item("ScrapBuyerPaysPercent") = NumericUpDown2.Value / 100
            ManualGold = NumericUpDown3.Value
            .Item("ManualGold") = ManualGold
            .Item("ManualSilver") = NumericUpDown4.Value
            .Item("RegisteredName") = TextBox1.Text
            .Item("RegistrationKey") = TextBox2.Text
        End With
    End Sub

End Class
