Module MainModule

    ''' <summary>
    ''' The program's saved data: the Options row, the Pays row and the gold price history.
    ''' </summary>
    Public MyData As DataSet
    ''' <summary>
    ''' The data file beside the program that MyData is loaded from and written back to.
    ''' </summary>
    Public DataFile As String = Path.Combine(Application.StartupPath, "GoldBug.xml")

    Public ManualGold As Decimal
    Public ManualOnly As Boolean
    Public HideNet As Boolean
    Public HideGross As Boolean
    Public TrayActive As Boolean
    Public DisableGraph As Boolean
    Public ScrapBuyerPaysPercent As Decimal
    Public DefaultUnits As Integer
    Public updatetimer As Integer
    Public NUD1 As Decimal
    Public NUD2 As Decimal
    Public NUD3 As Decimal

    Public CurrentGold As Decimal
    Public CurrentSilver As Decimal
    Public UpdateUnits As Boolean
    Public CurrentUpdateTime As Date
    Public HistoryCount As Integer
    Public ArrowSpacer As Integer
    Public Form1Location As Point
    ''' <summary>
    ''' The banner PictureBox1 shows. It comes from an ad service that is not part of this
    ''' program, so it stays empty.
    ''' </summary>
    Public CurrentBanner As Image
    ''' <summary>
    ''' The last text that the quote service sent: a name=value line for each price.
    ''' </summary>
    Public QuoteText As String = ""

    Public Sub Main()
        LoadData()
        Application.Run(New Form1)
    End Sub

    ''' <summary>
    ''' Loads the data file into MyData and sets the globals from its Options and Pays rows.
    ''' </summary>
    Public Sub LoadData()
        MyData = New DataSet
        MyData.ReadXml(DataFile, XmlReadMode.ReadSchema)

        With MyData.Tables.Item("Options").Rows.Item(0)
            ManualGold = .Item("ManualGold")
            ManualOnly = .Item("ManualOnly")
            HideNet = .Item("HideNet")
            HideGross = .Item("HideGross")
            TrayActive = .Item("TrayActive")
            DisableGraph = .Item("DisableGraph")
            ScrapBuyerPaysPercent = .Item("ScrapBuyerPaysPercent")
            DefaultUnits = .Item("DefaultUnits")
            updatetimer = .Item("updatetimer")
        End With

        With MyData.Tables.Item("Pays").Rows.Item(0)
            NUD1 = .Item("ounces")
            NUD2 = .Item("grams")
            NUD3 = .Item("dwts")
        End With
    End Sub

    ''' <summary>
    ''' Writes MyData back to the data file and ends the program. ExitThread rather than Exit:
    ''' Exit raises Form1_Closing again, which calls shutdown again.
    ''' </summary>
    Public Sub shutdown()
        MyData.WriteXml(DataFile, XmlWriteMode.WriteSchema)
        Application.ExitThread()
    End Sub

#Region "Quotes"

    ''' <summary>
    ''' Downloads the quote text from the QuoteUrl in the Options row. A failed download leaves
    ''' the last text, and so the last prices, standing until the next Timer1 tick.
    ''' </summary>
    Public Sub GetQuotes()
        Try
            Using Client As New Net.WebClient
                QuoteText = Client.DownloadString(CStr(MyData.Tables.Item("Options").Rows.Item(0).Item("QuoteUrl")))
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Finds the line Name=value in the quote text. Other lines, and a value that is not a
    ''' number, are skipped.
    ''' </summary>
    Private Function QuotePrice(ByVal Name As String, ByRef Price As Decimal) As Boolean
        Dim Value As Decimal
        For Each Line As String In QuoteText.Split(ControlChars.Lf)
            Dim Parts() As String = Line.Split("="c)
            If Parts.Length = 2 AndAlso Parts(0).Trim = Name AndAlso Decimal.TryParse(Parts(1), Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, Value) Then
                Price = Value
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Reads the gold price into CurrentGold and adds it to the history that drawgraph plots.
    ''' </summary>
    Public Sub ParseGold()
        If QuotePrice("gold", CurrentGold) Then MyData.Tables.Item("history").Rows.Add(CurrentGold)
    End Sub

    Public Sub ParseSilver()
        QuotePrice("silver", CurrentSilver)
    End Sub

    Public Sub UpdateTime()
        CurrentUpdateTime = Now
    End Sub

#End Region

End Module
