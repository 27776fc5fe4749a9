''' <summary>
''' Drives Form1 and its dialogs the way a user does, through the Harness helpers, and checks the
''' figures and saved state they leave behind. Each test first calls NewData, which gives it its own
''' copy of the data file and a missing QuoteFile. Prices therefore come only from SetManualPrice or
''' from text a test writes to QuoteFile before Start pumps the first Timer1 tick. Restart tests
''' leave through File &gt; Exit, which writes MyData back to DataFile, then call LoadData and Start
''' again on that same file.
''' </summary>
Public Class GoldBugTests

#Region "Pricing a piece"

    <Fact>
    Public Sub PricesAPieceFromManualPriceWeightKaratUnitsAndBuyPercent()
        NewData()
        Using Main As Form1 = Start()
            SetManualPrice(Main, "1200")
            Main.TextBox2.Text = "2"
            PressEnter(Main.TextBox2)
            Main.k14.PerformClick()
            Main.MenuItem17.PerformClick()   'Grams, bought at 60 %

            ' 1200 / 1.097 / 28.35 x 0.60 x 14/24 = 13.50 a gram, for 2 grams.
            Assert.Equal("1200", Main.Label15.Text)
            ' Traced: 1200 / 1.097 = 1093.89, / 28.35 = 38.585, x 0.60 = 23.15, x 14/24 = 13.504,
            ' shown as 13.50; Label1 is that per-gram price times the 2 grams.
            Assert.Equal("13.50", Main.Label8.Text)
            Assert.Equal("$27.00", Main.Label1.Text)
            ' Net is the part the buyer keeps: 27 / 0.6 = 45 for the whole piece, and 45 x 0.4 =
            ' 18.
            Assert.Equal("$18.00", Main.Label32.Text)   'Net = 27 / 0.6 x 0.4
            Assert.Equal("$45.00", Main.Label23.Text)   'Gross = Net + paid
        End Using
    End Sub

    <Fact>
    Public Sub OuncesAndPennyweightsUseTheirOwnBuyPercentAndAnEmptyWeightCountsAsOne()
        NewData()
        Using Main As Form1 = Start()
            SetManualPrice(Main, "1200")
            Main.MenuItem16.PerformClick()   'Ounces, bought at 80 %, 10k
            Main.TextBox2.Text = ""
            PressEnter(Main.TextBox2)

            ' An empty weight is rewritten as 1 once Enter is pressed, so every total below is for
            ' one ounce.
            Assert.Equal("1", Main.TextBox2.Text)
            Assert.Equal("400.00", Main.Label9.Text)   '1200 x 0.80 x 10/24
            Assert.Equal("$400.00", Main.Label1.Text)
            ' 400 / 0.80 = 500 for the whole piece, and the buyer's 20 % of that is 100.
            Assert.Equal("$100.00", Main.Label32.Text)
            Assert.Equal("$500.00", Main.Label23.Text)

            Main.MenuItem18.PerformClick()   'Pennyweights, bought at 60 %
            ' Switching units reprices the same piece: 1200 / 20 = 60 a pennyweight, x 0.60 = 36,
            ' x 10/24 = 15.
            Assert.Equal("15.00", Main.Label7.Text)    '1200 / 20 x 0.60 x 10/24
            Assert.Equal("$15.00", Main.Label1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HideNetStaysHiddenAfterExitAndANewStart()
        NewData()
        Using Main As Form1 = Start()
            Main.MenuItem11.PerformClick()   'View > Hide Net
            Assert.False(Main.Label32.Visible)
            Main.MenuItem2.PerformClick()    'File > Exit
        End Using

        ' Reloads the DataFile that shutdown wrote, so the Hide Net choice must have reached the
        ' Options row to show up here.
        LoadData()
        Using Main As Form1 = Start()
            Assert.True(Main.MenuItem11.Checked)
            Assert.False(Main.Label32.Visible)
            ' Only the net figure is hidden; the gross one stays in view.
            Assert.True(Main.Label23.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TheWindowComesBackWhereItWasMoved()
        NewData()
        Using Main As Form1 = Start()
            Main.Location = New Point(123, 145)
            ' Gives the form time to handle the move before Using disposes it.
            Pump(400)
        End Using

        ' No NewData or LoadData runs between the two forms, so the point can only come back from
        ' what the first form kept when it closed.
        Using Main As Form1 = Start()
            Assert.Equal(New Point(123, 145), Main.Location)
        End Using
    End Sub

#End Region

#Region "Live spot prices"

    <Fact>
    Public Sub ShowsTheLiveSpotPricesAndGraphsEachUpdate()
        NewData()
        File.WriteAllText(QuoteFile, "gold=1234.50" & vbLf & "silver=15.20" & vbLf)
        Using Main As Form1 = Start()
            Assert.Equal("1234.50", Main.Label15.Text)
            Assert.Equal("15.20", Main.Label16.Text)
            Assert.Equal("1234.50", Main.NotifyIcon1.Text)
            ' 1234.50 / 1.097 / 28.35 = 39.694, x 0.60 x 10/24 = 9.923, shown as 9.92.
            Assert.Equal("9.92", Main.Label8.Text)     '10k grams at 60 %

            File.WriteAllText(QuoteFile, "gold=1241.30" & vbLf & "silver=15.20" & vbLf)
            ' NewData sets a one-second update, so 1800 ms covers at least one more tick that
            ' reads the new gold price.
            Pump(1800)
            Assert.Equal("1241.30", Main.Label15.Text)
            ' The first row holds the price read by Start's tick, and the newest row the price
            ' read after the file changed.
            Assert.Equal(1234.5D, CDec(MyData.Tables.Item("history").Rows.Item(0).Item("price")))
            Assert.Equal(1241.3D, CDec(MyData.Tables.Item("history").Rows.Cast(Of DataRow).Last.Item("price")))
            Assert.StartsWith(Today.ToShortDateString, Main.Label21.Text)   'LAST TICK
        End Using
    End Sub

    <Fact>
    Public Sub KeepsTheLastPricesWhenTheQuoteServiceIsDown()
        NewData()
        File.WriteAllText(QuoteFile, "gold=1234.50" & vbLf & "silver=15.20" & vbLf)
        Using Main As Form1 = Start()
            File.Delete(QuoteFile)
            ' With the file gone the download throws and GetQuotes keeps the old QuoteText, so the
            ' next parse gives the same prices.
            Pump(1800)
            Assert.Equal("1234.50", Main.Label15.Text)
            Assert.Equal("15.20", Main.Label16.Text)
        End Using
    End Sub

    <Fact>
    Public Sub QuoteTextSkipsOtherLinesAndValuesThatAreNoNumber()
        NewData()
        ' Split on Lf leaves a trailing CR on each line; NumberStyles.Number lets TryParse skip it
        ' and the spaces around "15.20", and Trim handles the spaces after the name.
        QuoteText = "prices" & vbCrLf & "gold=none" & vbCrLf & "silver = 15.20" & vbCrLf & "gold = 1234.50" & vbCrLf
        ParseGold()
        ParseSilver()
        Assert.Equal(1234.5D, CurrentGold)
        Assert.Equal(15.2D, CurrentSilver)

        QuoteText = "gold=none"
        ParseGold()
        Assert.Equal(1234.5D, CurrentGold)
        ' Only a parse that succeeds adds a history row, so the failed "gold=none" leaves the
        ' count at one.
        Assert.Equal(1, MyData.Tables.Item("history").Rows.Count)
    End Sub

    <Fact>
    Public Sub ManualPriceOnlyStopsTheQuotes()
        NewData()
        File.WriteAllText(QuoteFile, "gold=1234.50" & vbLf)
        Using Main As Form1 = Start()
            Main.MenuItem12.PerformClick()   'View > Manual Price Only
            Pump(300)
            File.WriteAllText(QuoteFile, "gold=1300.00" & vbLf)
            Pump(1800)
            Assert.False(Main.Timer1.Enabled)
            ' QuoteText still holds the first download, so no quote was fetched after Manual Price
            ' Only was chosen.
            Assert.Equal("gold=1234.50" & vbLf, QuoteText)
            Assert.Equal(ManualGold, CurrentGold)
        End Using
    End Sub

    <Fact>
    Public Sub TheGraphKeepsFewerThan143Prices()
        NewData()
        For Price As Integer = 1 To 150
            ' NewData deleted QuoteFile, so Start's tick adds no row and these 150 prices are all
            ' the history there is.
            MyData.Tables.Item("history").Rows.Add(1200 + Price)
        Next
        Using Main As Form1 = Start()
            Assert.Equal(142, MyData.Tables.Item("history").Rows.Count)
            ' Keeping the newest 142 of 150 drops the first 8 (1201 to 1208), which leaves 1209
            ' first.
            Assert.Equal(1209D, CDec(MyData.Tables.Item("history").Rows.Item(0).Item("price")))
        End Using
    End Sub

#End Region

#Region "Dialogs"

    <Fact>
    Public Sub OptionsRefineryPercentScalesThePaysAndCancelLeavesThem()
        NewData()
        File.WriteAllText(QuoteFile, "gold=1234.50" & vbLf)
        Using Main As Form1 = Start()
            Dim Page As String = ""
            OnDialog(Of Options)(Sub() Main.MenuItem9.PerformClick(),
                                 Sub(Dialog)
                                     ' MenuItem9 opens Options on its first page.
                                     Page = Dialog.TabControl1.SelectedTab.Text
                                     Dialog.NumericUpDown2.Value = 90
                                     Dialog.Button1.PerformClick()
                                 End Sub)
            Pump(300)
            Assert.Equal("General", Page)
            ' Button1 stores 90 / 100 = 0.9 in ScrapBuyerPaysPercent, and every pay scales by it:
            ' 9.92 x 0.9 = 8.93, and the ounce price 1234.50 x 0.80 x 10/24 = 411.50 becomes
            ' 370.35.
            Assert.Equal("8.93", Main.Label8.Text)      '9.92 x 0.9
            Assert.Equal("370.35", Main.Label9.Text)    '411.50 x 0.9
            Assert.Equal("$8.93", Main.Label1.Text)

            OnDialog(Of Options)(Sub() Main.MenuItem9.PerformClick(),
                                 Sub(Dialog)
                                     Dialog.NumericUpDown2.Value = 50
                                     Dialog.Button2.PerformClick()
                                 End Sub)
            Pump(300)
            ' Only Button1_Click writes the Options row, so Button2 leaves the 90 % in place.
            Assert.Equal("8.93", Main.Label8.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OptionsShowsAndKeepsTheManualPriceSetFromTheFileMenu()
        NewData()
        Using Main As Form1 = Start()
            SetManualPrice(Main, "1200")
            Dim Shown As Decimal
            OnDialog(Of Options)(Sub() Main.MenuItem9.PerformClick(),
                                 Sub(Dialog)
                                     ' Options_Load fills NumericUpDown3 from the ManualGold
                                     ' global, so the price set from the File menu must show here.
                                     Shown = Dialog.NumericUpDown3.Value
                                     Dialog.Button1.PerformClick()
                                 End Sub)
            Pump(300)
            Assert.Equal(1200D, Shown)
            Assert.Equal(1200D, CurrentGold)
            Assert.Equal("1200", Main.Label15.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OptionsIntervalDefaultUnitsAndGraphHoldAfterARestart()
        NewData()
        Using Main As Form1 = Start()
            OnDialog(Of Options)(Sub() Main.MenuItem9.PerformClick(),
                                 Sub(Dialog)
                                     Dialog.NumericUpDown1.Value = 30
                                     ' Index 2 becomes DefaultUnits 3, ounces; the change also
                                     ' sets UpdateUnits.
                                     Dialog.ComboBox1.SelectedIndex = 2   'Ounces
                                     Dialog.CheckBox1.Checked = True      'Disable graph
                                     Dialog.Button1.PerformClick()
                                 End Sub)
            Pump(300)
            Assert.True(Main.CheckBox1.Checked)    'the weight is priced in ounces at once
            Assert.Equal(1, Main.weightstate)
            Main.MenuItem2.PerformClick()
        End Using

        LoadData()
        Using Main As Form1 = Start()
            ' The interval is kept in seconds and the timer runs in milliseconds: 30 x 1000.
            Assert.Equal(30000, Main.Timer1.Interval)
            Assert.True(Main.CheckBox1.Checked)
            Assert.Equal(1, Main.weightstate)
            Assert.True(Main.Label22.Visible)    'Graph Disabled in Options
        End Using
    End Sub

    <Fact>
    Public Sub RegisterOpensOptionsOnRegistration()
        NewData()
        Using Main As Form1 = Start()
            Dim Page As String = ""
            OnDialog(Of Options)(Sub() Main.MenuItem8.PerformClick(),
                                 Sub(Dialog)
                                     Page = Dialog.TabControl1.SelectedTab.Text
                                     Dialog.Button2.PerformClick()
                                 End Sub)
            ' Register opens the same Options dialog on page 2.
            Assert.Equal("Registration", Page)
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheNameAndVersion()
        NewData()
        Using Main As Form1 = Start()
            Dim Shown As String = ""
            OnDialog(Of about)(Sub() Main.MenuItem7.PerformClick(),
                               Sub(Dialog)
                                   Shown = Dialog.Label1.Text & " " & Dialog.Label2.Text
                                   Dialog.Button1.PerformClick()
                               End Sub)
            ' Label1 is the product name and Label2 is "Version " with the assembly version.
            Assert.Equal("GoldBug XP Version 1.0.0.0", Shown)
        End Using
    End Sub

    <Fact>
    Public Sub GoldGridListsThePricesThatTheGraphPlots()
        NewData()
        File.WriteAllText(QuoteFile, "gold=1234.50" & vbLf)
        Using Main As Form1 = Start()
            Dim Prices As New List(Of Object)
            OnDialog(Of grid)(Sub() Main.MenuItem21.PerformClick(),
                              Sub(Dialog)
                                  Prices.AddRange(Dialog.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(Row) Row.Cells.Item(0).Value))
                                  Dialog.Button1.PerformClick()
                              End Sub)
            Assert.NotEmpty(Prices)
            ' The grid is bound straight to the history table, so its first column lists the same
            ' prices, in the same order.
            Assert.Equal(MyData.Tables.Item("history").Rows.Cast(Of DataRow).Select(Function(Row) Row.Item("price")), Prices)
        End Using
    End Sub

#End Region

End Class
