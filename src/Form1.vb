''' <summary>
''' Works out what scrap gold of a chosen purity and weight is worth at the current gold price, and
''' plots recent prices. The weight typed into TextBox2 and one of three unit choices (CheckBox1-3,
''' tracked in weightstate) select a per-unit rate that AdjustPays writes into Label9, Label8 or
''' Label7. recalc multiplies the weight by that rate into Label1, and refreshview derives the net
''' and gross figures from Label1. Timer1 calls GetQuotes, ParseGold and ParseSilver and redraws the
''' graph from the "history" table, while Timer2 applies pending options and refreshes the figures.
''' Settings are shared through the MyData tables ("options", "pays", "history") and flags such as
''' ManualOnly and HideNet, which the menu handlers toggle and refreshview turns into visible state.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Selected weight unit: 1 pairs with CheckBox1, SF1 and the Label9 rate (pays column
    ''' "ounces"), 2 with CheckBox2, SF2 and Label8 ("grams"), and 3 with CheckBox3, SF3 and Label7
    ''' ("dwts").
    ''' </summary>
    Public weightstate As Integer = 2
    ''' <summary>
    ''' While True, the NumericUpDown change handlers leave the unit checkboxes alone, and Timer1
    ''' and several click handlers skip refreshview; Load and refreshoptions set it back to False.
    ''' </summary>
    Public starting As Boolean = True
    Public LastSelect As Integer = 1
    Public goldnum As Decimal
    Public silvernum As Decimal
    Public GoldOunce As Decimal
    Public GoldGram As Decimal
    Public GoldPennyweight As Decimal
    Public Silverounce As Decimal
    Public silvergram As Decimal
    Public silverpennyweight As Decimal
    ''' <summary>
    ''' Purity fraction multiplied into every rate; the karat buttons set it, and this default is
    ''' the same value k10 sets (10/24).
    ''' </summary>
    Public Karat As Decimal = 0.416666666666667D
    ''' <summary>
    ''' Percentages from NumericUpDown1-3 divided by 100, so a setting of 60 gives 0.6; they scale
    ''' the rates and drive the net figure.
    ''' </summary>
    Public SF1 As Decimal
    Public SF2 As Decimal
    Public SF3 As Decimal
    Public Scrapfactor As Decimal
    ''' <summary>
    ''' Previous plotted point, shared by drawgraph and ArrowJump so a jump arrow is drawn at the
    ''' last point before the break.
    ''' </summary>
    Public LastX As Integer
    Public LastY As Integer
    ''' <summary>
    ''' Vertical pixel position of the current history price; ArrowJump compares it with LastY to
    ''' pick the arrow direction.
    ''' </summary>
    Public yplot As Decimal

    ''' <summary>
    ''' Set after the Options dialog closes; the next Timer1 or Timer2 tick calls refreshoptions,
    ''' which clears it.
    ''' </summary>
    Private optionsset As Boolean = False
    ''' <summary>
    ''' Stays True until ApplySettings has restored size and location, so the Resize and
    ''' LocationChanged events that restore raises do not save settings again.
    ''' </summary>
    Private LoadingForm As Boolean = True
    Private DisplaySetting As New FormSettingStore(GetAppRegistryPath, FormName)
    ''' <summary>
    ''' NumericUpDown values are assigned while starting is still True, so their change handlers
    ''' copy the values into the pays table without moving the unit checkboxes.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DisplaySetting.ApplySettings(Me)   'restore form size/location
        MoveTimer.Interval = 200          'delayed save to the registry when moving
        LoadingForm = False               'disable/enable form size/move sub

        PictureBox1.Image = CurrentBanner
        NumericUpDown1.Value = NUD1
        NumericUpDown2.Value = NUD2
        NumericUpDown3.Value = NUD3
        SF1 = NumericUpDown1.Value / 100
        SF2 = NumericUpDown2.Value / 100
        SF3 = NumericUpDown3.Value / 100
        Label32.Text = ""

        ' DefaultUnits runs in the opposite order to the checkboxes: 1 selects CheckBox3 and SF3,
        ' and 3 selects CheckBox1 and SF1.
        If DefaultUnits = 1 Then
            CheckBox3.Checked = True
            CheckBox2.Checked = False
            CheckBox1.Checked = False
            Scrapfactor = SF3
        End If

        If DefaultUnits = 2 Then
            CheckBox3.Checked = False
            CheckBox2.Checked = True
            CheckBox1.Checked = False
            Scrapfactor = SF2
        End If

        If DefaultUnits = 3 Then
            CheckBox3.Checked = False
            CheckBox2.Checked = False
            CheckBox1.Checked = True
            Scrapfactor = SF1
        End If

        ' weightstate follows whichever checkbox is ticked; if DefaultUnits is none of 1 to 3, the
        ' designer state of the checkboxes decides, and with none ticked weightstate keeps 2.
        If CheckBox1.Checked = True Then
            weightstate = 1
        End If
        If CheckBox2.Checked = True Then
            weightstate = 2
        End If
        If CheckBox3.Checked = True Then
            weightstate = 3
        End If

        starting = False
        Label21.Text = ""
        Label1.Text = ""
        Label23.Text = ""
        ' starting is cleared first, so refreshview and later events behave as they do after load.
        refreshview()  'populates scrap, gross and net figures and displays
        TextBox2.Focus()
        ' The first Timer1 tick comes after half a second; Timer1_Tick then resets the interval
        ' from updatetimer.
        Timer1.Interval = 500
        Timer1.Enabled = True
        Timer2.Enabled = True
        MinimizeBox = True
        If TrayActive = True Then
            MenuItem13.Checked = True
            ShowTray()
        Else
            MenuItem13.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Multiplies the weight by the rate label for the current unit, writes the currency result to
    ''' Label1 and re-ticks the matching checkbox. For example, weight 2 with Label9 showing 150.00
    ''' gives $300.00 when weightstate is 1. It reads the rate labels, so AdjustPays must run first.
    ''' </summary>
    Private Sub recalc()

        Try
            ' With no weight entered, Label1 keeps its previous amount.
            If TextBox2.Text = "" Then
                Exit Sub
            End If
            ' The percentages are read again here so a change in the spin boxes is picked up even
            ' when refreshoptions has not run.
            SF1 = NumericUpDown1.Value / 100
            SF2 = NumericUpDown2.Value / 100
            SF3 = NumericUpDown3.Value / 100

            Dim y As Decimal
            Select Case weightstate
                Case 2
                    y = CDbl(TextBox2.Text) * CDbl(Label8.Text)
                    Label1.Text = String.Format("{0:c}", y)
                    CheckBox2.Checked = True
                    CheckBox1.Checked = False
                    CheckBox3.Checked = False
                Case 1
                    y = CDbl(TextBox2.Text) * CDbl(Label9.Text)
                    Label1.Text = String.Format("{0:c}", y)
                    CheckBox2.Checked = False
                    CheckBox1.Checked = True
                    CheckBox3.Checked = False
                Case 3
                    y = TextBox2.Text * CDbl(Label7.Text)
                    Label1.Text = String.Format("{0:c}", y)
                    CheckBox2.Checked = False
                    CheckBox1.Checked = False
                    CheckBox3.Checked = True
            End Select
            Label1.Refresh()
        Catch ex As Exception
            ' A weight that is no number clears the amount, so net and gross are not worked out
            ' from the last one.
            Label1.Text = ""
            Label32.Text = ""
            Label23.Text = ""
        End Try

    End Sub
    ''' <summary>
    ''' Turns CurrentGold into three per-unit buying rates, each scaled by its unit percentage,
    ''' Karat and ScrapBuyerPaysPercent. For example, CurrentGold 400, SF1 0.5, Karat 0.75 and
    ''' ScrapBuyerPaysPercent 1 give 400 × 0.5 × 0.75 × 1 = 150, shown in Label9 as "150.00". Any
    ''' failure is swallowed, leaving the labels at their previous values.
    ''' </summary>
    Private Sub AdjustPays()
        Try


            GoldOunce = CurrentGold

            GoldOunce = GoldOunce * SF1 * Karat * ScrapBuyerPaysPercent
            Label9.Text = String.Format("{0:#.00}", GoldOunce)
            Label9.Refresh()

            GoldGram = CurrentGold
            ' The gram rate divides the price by 1.097 and then by 28.35 before the same scaling.
            GoldGram = GoldGram / 1.097
            GoldGram = GoldGram / 28.35 * SF2 * Karat * ScrapBuyerPaysPercent
            Label8.Text = String.Format("{0:#.00}", GoldGram)
            Label8.Refresh()

            GoldPennyweight = CurrentGold
            ' The pennyweight rate divides the price by 20 before the same scaling.
            GoldPennyweight = (GoldPennyweight / 20) * SF3 * Karat * ScrapBuyerPaysPercent
            Label7.Text = String.Format("{0:#.00}", GoldPennyweight)
            Label7.Refresh()
            Timer2.Enabled = True
        Catch ex As Exception
        End Try

    End Sub
#Region "plotroutines"

    ''' <summary>
    ''' Brings the whole display up to date: label visibility and menu checks from the Hide flags,
    ''' tray state, default units, manual mode, unit percentages from the pays table, then rates,
    ''' amount, net and gross. Rates are worked out by AdjustPays before recalc reads them. Every
    ''' click, key and timer path that changes the figures ends here.
    ''' </summary>
    Private Sub refreshview()

        If HideGross = True Then
            Label23.Visible = False
            Label24.Visible = False
            If MenuItem20.Checked = False Then MenuItem20.Checked = True
        Else
            Label23.Visible = True
            Label24.Visible = True
            If MenuItem20.Checked = True Then MenuItem20.Checked = False
        End If

        If HideNet = True Then
            Label32.Visible = False
            Label33.Visible = False
            If MenuItem11.Checked = False Then MenuItem11.Checked = True
        Else
            Label32.Visible = True
            Label33.Visible = True
            If MenuItem11.Checked = True Then MenuItem11.Checked = False
        End If

        If ManualOnly = True Then
            MenuItem12.Checked = True
        Else
            MenuItem12.Checked = False
        End If

        If TrayActive = True Then
            MenuItem13.Checked = True
            NotifyIcon1.Text = CurrentGold
            If NotifyIcon1.Visible = False Then ShowTray()
        Else
            MenuItem13.Checked = False
            HideTray()
        End If

        ' UpdateUnits is a one-shot request; updatedefaultunits clears it.
        If UpdateUnits = True Then
            updatedefaultunits()
        End If

        ' In manual mode both timers are stopped and the prices come from the options row, so no
        ' quote fetch overwrites them.
        If ManualOnly = True Then
            TextBox3.Text = MyData.Tables.Item("Options").Rows.Item(0).Item("ManualGold")
            CurrentGold = ManualGold
            TextBox4.Text = MyData.Tables.Item("Options").Rows.Item(0).Item("ManualSilver")
            CurrentSilver = MyData.Tables.Item("Options").Rows.Item(0).Item("ManualSilver")

            Timer2.Enabled = False
            Timer1.Enabled = False
        Else
            Timer2.Enabled = True
            Timer1.Enabled = True
        End If


        ' Assigning a different value fires the matching ValueChanged handler, which, once
        ' starting is False, ticks that unit's checkbox and writes the value back to the pays
        ' table.
        NumericUpDown1.Value = (MyData.Tables.Item("Pays").Rows.Item(0).Item("ounces"))
        NumericUpDown2.Value = (MyData.Tables.Item("Pays").Rows.Item(0).Item("grams"))
        NumericUpDown3.Value = (MyData.Tables.Item("Pays").Rows.Item(0).Item("dwts"))
        SF1 = NumericUpDown1.Value / 100
        SF2 = NumericUpDown2.Value / 100
        SF3 = NumericUpDown3.Value / 100

        Dim purchaseprice As Decimal
        Try
            PictureBox1.Image = CurrentBanner
            PictureBox1.Refresh()
            ' Comparing a string with Nothing in Visual Basic treats Nothing as an empty string,
            ' so this runs only when a weight has been entered.
            If TextBox2.Text <> Nothing Then
                UpdateTime()
                AdjustPays()
                recalc()
                Label1.Refresh()

                TextBox3.Text = CurrentGold
                TextBox3.Refresh()
                TextBox4.Text = CurrentSilver
                TextBox4.Refresh()
                Label15.Text = CurrentGold
                Label15.Refresh()
                Label16.Text = CurrentSilver
                Label16.Refresh()

                If ManualOnly = True Then
                    Label28.Visible = True
                Else
                    Label28.Visible = False
                End If

            End If
        Catch ex As Exception
            MessageBox.Show("refreshview")
        End Try

        ' Net is the amount divided by the unit percentage, times one minus it. For example,
        ' Label1 $150.00 with SF1 0.6 gives 150 / 0.6 × 0.4 = $100.00 net, and gross is 100 + 150
        ' = $250.00. If weightstate is outside 1 to 3, purchaseprice stays 0; any error leaves
        ' Label32 and Label23 as they were.
        Try
            If weightstate = 1 Then
                purchaseprice = CDbl(Label1.Text) / SF1 * (1 - (SF1))
            End If

            If weightstate = 2 Then
                purchaseprice = CDbl(Label1.Text) / SF2 * (1 - (SF2))
            End If

            If weightstate = 3 Then
                purchaseprice = CDbl(Label1.Text) / SF3 * (1 - (SF3))
            End If

            Label32.Text = String.Format("{0:c}", purchaseprice)
            Label32.Refresh()
            Label23.Text = String.Format("{0:c}", CDbl(Label32.Text) + CDbl(Label1.Text))
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Draws tick marks 25 pixels apart at heights 11, 36, 61, 86 and 111 on both edges of
    ''' PictureBox2, the same 11 to 111 range drawgraph plots into; the end ticks are longest and
    ''' the middle one is medium.
    ''' </summary>
    Private Sub drawgrid()

        Dim G As Graphics
        G = PictureBox2.CreateGraphics
        ' With the graph disabled, the plot area is painted over and Label22 is shown instead of
        ' any marks.
        If DisableGraph = True Then
            G.FillRectangle(Brushes.Cornsilk, 11, 1, 152, 118)
            Label22.Visible = True
            G.Dispose()
            Exit Sub
        Else
            Label22.Visible = False
        End If
        Try
            G.DrawRectangle(Pens.Black, 0, 61, 5, 1)
            G.DrawRectangle(Pens.Black, 0, 86, 3, 1)
            G.DrawRectangle(Pens.Black, 0, 36, 3, 1)

            G.DrawRectangle(Pens.Black, 0, 111, 7, 1)
            G.DrawRectangle(Pens.Black, 0, 11, 7, 1)

            G.DrawRectangle(Pens.Black, 157, 61, 5, 1)
            G.DrawRectangle(Pens.Black, 159, 86, 3, 1)
            G.DrawRectangle(Pens.Black, 159, 36, 3, 1)

            G.DrawRectangle(Pens.Black, 154, 111, 7, 1)
            G.DrawRectangle(Pens.Black, 154, 11, 7, 1)

        Catch ex As Exception
            MessageBox.Show("refreshview")
        End Try
        G.Dispose()
    End Sub
    ''' <summary>
    ''' Plots the history prices as a green line, one pixel per row starting at x = 11. Drawing
    ''' through CreateGraphics is not kept when the control repaints, which is why Timer1 and
    ''' Activated call this again. The area is cleared only when HistoryCount is 0.
    ''' </summary>
    Private Sub drawgraph()



        Dim h As Integer
        Dim G As Graphics
        G = PictureBox2.CreateGraphics

        If DisableGraph = True Then
            G.FillRectangle(Brushes.Cornsilk, 11, 1, 144, 118)
            Label22.Visible = True
            G.Dispose()
            Exit Sub
        Else
            Label22.Visible = False
        End If

        If HistoryCount = 0 Then G.FillRectangle(Brushes.Cornsilk, 11, 1, 144, 118)

        ' Rows are dropped from the front until at most 142 remain, so the last x is 11 + 141 =
        ' 152, inside the cleared width.
        While MyData.Tables.Item("history").Rows.Count >= 143
            historymanage()
        End While

        For h = 0 To (MyData.Tables.Item("history").Rows.Count - 1)


            If IsNumeric(MyData.Tables.Item("history").Rows(h)("price")) Then

                ' ArrowSpacer counts down once per numeric row and is never reset here, so its
                ' value carries from one redraw to the next; ArrowJump only draws once it has
                ' reached zero.
                ArrowSpacer = ArrowSpacer - 1


                yplot = MyData.Tables.Item("history").Rows(h)("price")


                ' Only the price's value within its ten-unit band is kept, scaled to 0 to 100
                ' pixels and flipped so higher values sit higher. For example, 423.45 becomes
                ' 3.45, then 34.5, then 100 − 34.5 + 11 = 76.5.
                While yplot >= 100
                    yplot = yplot - 100
                End While


                While yplot >= 10
                    yplot = yplot - 10
                End While
                yplot = yplot * 10
                yplot = (100 - (yplot)) + 11


                ' The first point starts the line from itself, giving a zero-length first segment;
                ' if row 0 is not numeric, LastX and LastY keep their values from the previous
                ' redraw.
                If h = 0 Then
                    LastX = h + 11
                    LastY = yplot
                End If


                ' A change of more than 50 pixels means the price crossed a multiple of ten and
                ' wrapped to the other end of the band. For example, 419.8 plots at 13 and 420.3
                ' at 108, a difference of 95, so an arrow is drawn instead of a line across the
                ' graph.
                If yplot - LastY > 50 Then
                    ArrowJump()
                Else

                    If yplot - LastY < -50 Then
                        ArrowJump()
                    Else
                        G.DrawLine(Pens.Green, LastX, LastY, h + 11, yplot)
                        Label21.Text = CurrentUpdateTime.ToShortDateString & "   " & CurrentUpdateTime.ToShortTimeString
                        Label21.Refresh()
                    End If

                End If
                ' LastY is an Integer, so yplot is rounded when stored.
                LastY = yplot
                LastX = h + 11
            End If
        Next
        G.Dispose()
    End Sub
    ''' <summary>
    ''' Marks a wrap in the plot with a short vertical arrow at LastX, drawn only when ArrowSpacer
    ''' has run down and then spaced by resetting it to 20.
    ''' </summary>
    Private Sub ArrowJump()
        Dim G As Graphics
        G = PictureBox2.CreateGraphics
        If ArrowSpacer > 0 Then
            G.Dispose()
            Exit Sub
        End If

        ' A negative difference means the price fell through a multiple of ten (for example 420.3
        ' to 419.8), so the arrow spans 40 to 60 with its head near the bottom, pointing down.
        If (yplot - LastY) < 0 Then
            G.DrawLine(Pens.DarkGreen,
              LastX, 40, LastX, 60)
            G.DrawLine(Pens.DarkGreen,
              LastX - 1, 57, LastX - 1, 59)
            G.DrawLine(Pens.DarkGreen,
              LastX - 2, 57, LastX - 2, 58)
            ArrowSpacer = 20
        End If

        ' A positive difference is a rise through a multiple of ten, so the arrow spans 60 to 80
        ' with its head near the top, pointing up.
        If (yplot - LastY) > 0 Then
            G.DrawLine(Pens.DarkGreen,
              LastX, 60, LastX, 80)
            G.DrawLine(Pens.DarkGreen,
              LastX - 1, 61, LastX - 1, 63)
            G.DrawLine(Pens.DarkGreen,
              LastX - 2, 62, LastX - 2, 63)
            ArrowSpacer = 20
        End If
        G.Dispose()

    End Sub

#End Region

#Region " History Database Tasks "

    ''' <summary>
    ''' Removes the first row of the history table and commits the change; drawgraph calls this
    ''' repeatedly until the table is short enough to plot.
    ''' </summary>
    Private Sub historymanage()
        Dim MyGoldPricerow As DataRow
        Try
            MyGoldPricerow = MyData.Tables.Item("history").Rows(0)

            ' DataTableCollection lookup by name falls back to a case-insensitive match, so
            ' "History" finds the same table as "history" when only one such table exists.
            MyData.Tables.Item("History").Rows.Remove(MyGoldPricerow)

            MyData.Tables.Item("history").AcceptChanges()

        Catch ex As Exception
            MessageBox.Show("historymanage")
        End Try

    End Sub

#End Region


#Region "DisplaySetting"
    Private WithEvents MoveTimer As New Timer
    ''' <summary>
    ''' Saves once the form has been still for the 200 ms interval, rather than on every move or
    ''' resize event.
    ''' </summary>
    Private Sub Tick(ByVal Sender As Object, ByVal e As EventArgs) Handles MoveTimer.Tick
        MoveTimer.Enabled = False
        DisplaySetting.SaveSettings(Me) 'save the form size/location
    End Sub
    Private Sub ResetMoveTimer()
        If LoadingForm = True Then Exit Sub 'this sub is not enabled until form finished loading
        ' Turning the timer off and on restarts its interval, so a burst of events produces a
        ' single save.
        MoveTimer.Enabled = False
        MoveTimer.Enabled = True
    End Sub

    Private Function FormName() As String
        Return Me.Name
    End Function

    ''' <summary>
    ''' Keeps the second and third parts of the user registry key path. For example, a key named
    ''' HKEY_CURRENT_USER\Software\X\Y\Z gives "Software\X\". A path with fewer than three parts
    ''' makes the indexing throw.
    ''' </summary>
    Private Function GetAppRegistryPath() As String
        Dim s As String
        s = Application.UserAppDataRegistry.ToString
        Dim ss() As String
        ss = s.Split("\")
        Return ss(1) & "\" & ss(2) & "\"
    End Function

    Private Sub Form_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ResetMoveTimer()
    End Sub

    Private Sub Form_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        ResetMoveTimer()
    End Sub
#End Region

#Region "Notification Icon"

    Private Sub ShowTray()

        NotifyIcon1.Visible = True
        NotifyIcon1.Text = CurrentGold.ToString

    End Sub
    Private Sub HideTray()

        NotifyIcon1.Visible = False

    End Sub

#End Region

#Region "Weight Unit Input Changes"

    ''' <summary>
    ''' Each spin box writes its value back to the pays table and, once loading has finished, ticks
    ''' its own unit's checkbox; weightstate and Scrapfactor are not changed here, so the next
    ''' refreshview still uses the previous weightstate.
    ''' </summary>
    Private Sub NumericUpDown3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown3.ValueChanged
        If starting = False Then
            CheckBox1.Checked = False
            CheckBox2.Checked = False
            CheckBox3.Checked = True
        End If

        MyData.Tables.Item("pays").Rows.Item(0).Item("dwts") = NumericUpDown3.Value

    End Sub
    Private Sub NumericUpDown2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        If starting = False Then
            CheckBox1.Checked = False
            CheckBox2.Checked = True
            CheckBox3.Checked = False
        End If
        MyData.Tables.Item("pays").Rows.Item(0).Item("grams") = NumericUpDown2.Value

    End Sub
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        If starting = False Then
            CheckBox1.Checked = True
            CheckBox2.Checked = False
            CheckBox3.Checked = False
        End If
        MyData.Tables.Item("pays").Rows.Item(0).Item("ounces") = NumericUpDown1.Value
    End Sub
#End Region

    ''' <summary>
    ''' Enter treats an empty weight as 1, picks the unit from the checkboxes (a later ticked box
    ''' wins), writes the amount to Label1 and then runs refreshview, which works out the rates,
    ''' amount, net and gross again.
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress

        ' Enter types a carriage return. Handling it stops the key from reaching the TextBox.
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True

            Try
                If e.KeyChar = ControlChars.Cr Then
                    If TextBox2.Text = "" Then
                        TextBox2.Text = "1"
                    End If

                    If CheckBox1.Checked = True Then weightstate = 1
                    If CheckBox2.Checked = True Then weightstate = 2
                    If CheckBox3.Checked = True Then weightstate = 3

                    Dim y As Decimal
                    Select Case weightstate
                        Case 2
                            y = CDbl(TextBox2.Text) * CDbl(Label8.Text)
                            Label1.Text = String.Format("{0:c}", y)
                        Case 1
                            y = CDbl(TextBox2.Text) * CDbl(Label9.Text)
                            Label1.Text = String.Format("{0:c}", y)
                        Case 3
                            y = CDbl(TextBox2.Text) * CDbl(Label7.Text)
                            Label1.Text = String.Format("{0:c}", y)
                    End Select

                End If
            Catch ex As Exception
            End Try

            refreshview()
        End If

    End Sub

#Region "Karat buttons set purity (Karat)"

    ''' <summary>
    ''' Each karat button highlights itself, darkens the other three, sets Karat (10/24, 14/24,
    ''' 18/24 = 0.75, or 0.999) and refreshes so every rate is worked out again.
    ''' </summary>
    Private Sub k10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles k10.Click
        k10.BackColor = Color.Khaki
        k14.BackColor = Color.DarkKhaki
        k18.BackColor = Color.DarkKhaki
        k999.BackColor = Color.DarkKhaki
        Karat = 0.416666666666667D
        refreshview()
    End Sub
    Private Sub k14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles k14.Click
        k10.BackColor = Color.DarkKhaki
        k14.BackColor = Color.Khaki
        k18.BackColor = Color.DarkKhaki
        k999.BackColor = Color.DarkKhaki
        Karat = 0.583333333333333D
        refreshview()
    End Sub

    Private Sub k18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles k18.Click
        k10.BackColor = Color.DarkKhaki
        k14.BackColor = Color.DarkKhaki
        k18.BackColor = Color.Khaki
        k999.BackColor = Color.DarkKhaki
        Karat = 0.75D
        refreshview()
    End Sub

    Private Sub k999_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles k999.Click
        k10.BackColor = Color.DarkKhaki
        k14.BackColor = Color.DarkKhaki
        k18.BackColor = Color.DarkKhaki
        k999.BackColor = Color.Khaki
        Karat = 0.999D
        refreshview()
    End Sub

#End Region

    ''' <summary>
    ''' The spin boxes are reloaded from the pays table before the quote fetch, so a value changed
    ''' elsewhere in the table shows up here first.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        NumericUpDown1.Value = MyData.Tables.Item("pays").Rows.Item(0).Item("ounces")
        NumericUpDown2.Value = MyData.Tables.Item("pays").Rows.Item(0).Item("grams")
        NumericUpDown3.Value = MyData.Tables.Item("pays").Rows.Item(0).Item("dwts")

        GetQuotes()
        PictureBox1.Refresh()
        Label15.Text = TextBox3.Text
        Label16.Text = TextBox4.Text

        If starting = False Then refreshview()

        If optionsset = True Then
            refreshoptions()
        End If

        ParseGold()
        ParseSilver()
        drawgrid()
        drawgraph()
        ' updatetimer is in seconds; for example, 60 gives an interval of 60000 ms for every tick
        ' after the first.
        Timer1.Interval = updatetimer * 1000
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        TextBox2.Text = "1"
        TextBox2.Focus()
    End Sub

#Region "Weight units measure changed / updateweight / refreshview"

    ''' <summary>
    ''' The three unit checkboxes act as a radio group: clicking one unticks the others and sets
    ''' weightstate and Scrapfactor to match.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        CheckBox1.Checked = True
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        weightstate = 1
        Scrapfactor = SF1
        If starting = False Then
            refreshview()
        End If
    End Sub
    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        CheckBox1.Checked = False
        CheckBox2.Checked = True
        CheckBox3.Checked = False
        weightstate = 2
        Scrapfactor = SF2
        If starting = False Then
            refreshview()
        End If
    End Sub
    Private Sub CheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = True
        weightstate = 3
        Scrapfactor = SF3
        refreshview()

    End Sub

#End Region

    ''' <summary>
    ''' Records the form location, applies pending options once, and, when a weight is entered,
    ''' refreshes the figures, first reapplying ManualGold in manual mode.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Form1Location = Me.Location

        If optionsset = True Then
            refreshoptions()
            optionsset = False
        End If

        If TextBox2.Text <> Nothing Then
            If ManualOnly = True Then CurrentGold = ManualGold
            refreshview()
        End If

    End Sub

    Private Sub Button4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.GotFocus
        Button4.BackColor = Color.Khaki
    End Sub

    Private Sub TextBox2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.LostFocus
        Button4.BackColor = Color.DarkKhaki
    End Sub

    ''' <summary>
    ''' Clicking a unit label selects that unit like its checkbox does, but without a refresh; the
    ''' figures update on the next Enter or timer tick.
    ''' </summary>
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        CheckBox1.Checked = True
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        weightstate = 1
        Scrapfactor = SF1
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        CheckBox1.Checked = False
        CheckBox2.Checked = True
        CheckBox3.Checked = False
        weightstate = 2
        Scrapfactor = SF2
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = True
        weightstate = 3
        Scrapfactor = SF3
    End Sub

    ''' <summary>
    ''' starting is set before the dialog opens so that spin box values reloaded afterwards do not
    ''' move the unit selection; refreshoptions, run from the next tick because optionsset is set,
    ''' clears it.
    ''' </summary>
    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        starting = True
        Dim MyOptionsForm As New Options
        MyOptionsForm.ShowDialog()
        optionsset = True
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        shutdown()
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        Dim MyAbout As New about
        MyAbout.ShowDialog()
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        Dim MyRegistration As New Options
        MyRegistration.ShowDialog(2)
    End Sub


    ''' <summary>
    ''' The menu check means the net figure is hidden; the choice is stored in the options row as
    ''' the string "true" or "false".
    ''' </summary>
    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        If MenuItem11.Checked = True Then
            MenuItem11.Checked = False

            Label32.Visible = True
            Label33.Visible = True
            HideNet = False
            MyData.Tables.Item("options").Rows(0)("HideNet") = "false"
        Else

            If MenuItem11.Checked = False Then
                MenuItem11.Checked = True

                Label32.Visible = False
                Label33.Visible = False
                HideNet = True
                MyData.Tables.Item("options").Rows(0)("HideNet") = "true"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Here a check means the graph is shown, so a checked item sets DisableGraph; the change shows
    ''' on the next drawgrid and drawgraph.
    ''' </summary>
    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        If MenuItem14.Checked = True Then
            DisableGraph = True
            MenuItem14.Checked = False

        Else
            DisableGraph = False
            MenuItem14.Checked = True
        End If
    End Sub

    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        CheckBox1.Checked = True
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        weightstate = 1
        Scrapfactor = SF1
        If starting = False Then
            refreshview()
        End If
    End Sub

    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        CheckBox1.Checked = False
        CheckBox2.Checked = True
        CheckBox3.Checked = False
        weightstate = 2
        Scrapfactor = SF2
        If starting = False Then
            refreshview()
        End If
    End Sub

    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = True
        weightstate = 3
        Scrapfactor = SF3
        refreshview()
    End Sub

    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        If MenuItem20.Checked = True Then
            MenuItem20.Checked = False

            Label23.Visible = True
            Label24.Visible = True
            HideGross = False
            MyData.Tables.Item("options").Rows(0)("HideGross") = "false"
        Else

            If MenuItem20.Checked = False Then
                MenuItem20.Checked = True

                Label23.Visible = False
                Label24.Visible = False
                HideGross = True
                MyData.Tables.Item("options").Rows(0)("HideGross") = "true"
            End If
        End If
    End Sub

    ''' <summary>
    ''' A non-empty entry becomes ManualGold, turns manual mode on and stops Timer1, so refreshview
    ''' then takes the price from ManualGold; unlike MenuItem12, the options row is not updated
    ''' here.
    ''' </summary>
    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        Dim message As String
        Dim title As String
        Dim defaultValue As String
        Dim myValue As Object

        ' Set prompt.
        message = "Enter manual Gold Price"
        ' Set title.
        title = "Manual Gold"
        ' Set default value.
        defaultValue = CurrentGold

        ' Display message, title, and default value.
        myValue = InputBox(message, title, defaultValue)

        If myValue <> Nothing Then
            ManualOnly = True
            ManualGold = myValue
            Timer1.Enabled = False
            refreshview()
        End If
    End Sub

    ''' <summary>
    ''' Switching manual mode off restarts Timer1 at once; switching it on leaves the timers running
    ''' until the next refreshview stops them.
    ''' </summary>
    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        If MenuItem12.Checked = True Then
            MenuItem12.Checked = False
            ManualOnly = False
            MyData.Tables.Item("options").Rows(0)("ManualOnly") = "false"
            Timer1.Enabled = True
        Else
            MenuItem12.Checked = True
            ManualOnly = True
            MyData.Tables.Item("options").Rows(0)("ManualOnly") = "true"
        End If
    End Sub

    ''' <summary>
    ''' The tray choice is stored in the options row, and turning the icon on refreshes so its text
    ''' shows the current gold price.
    ''' </summary>
    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click

        If MenuItem13.Checked = True Then
            MyData.Tables.Item("options").Rows(0)("TrayActive") = "false"
            TrayActive = False
            MenuItem13.Checked = False
            HideTray()
        Else
            MyData.Tables.Item("options").Rows(0)("TrayActive") = "true"
            TrayActive = True
            MenuItem13.Checked = True
            If NotifyIcon1.Visible = False Then ShowTray()
            refreshview()
        End If

    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Help.ShowHelpIndex(Me, "help.hlp")
    End Sub

    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        Dim GridForm As New grid
        GridForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Disposing the NotifyIcon takes the icon out of the tray before shutdown runs.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        NotifyIcon1.Dispose()
        shutdown()
    End Sub

    ''' <summary>
    ''' Activation redraws the graph, since CreateGraphics drawings are lost when the form is
    ''' covered or repainted.
    ''' </summary>
    Private Sub Form1_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Timer1.Interval = updatetimer * 1000
        drawgrid()
        drawgraph()
    End Sub

    ''' <summary>
    ''' Copies ScrapBuyerPaysPercent and the unit percentages from the data tables, works out the
    ''' rates even when no weight is entered, refreshes and redraws, then clears optionsset and
    ''' starting.
    ''' </summary>
    Private Sub refreshoptions()
        ScrapBuyerPaysPercent = MyData.Tables.Item("options").Rows.Item(0).Item("ScrapBuyerPaysPercent")

        NumericUpDown1.Value = (MyData.Tables.Item("pays").Rows.Item(0).Item("ounces"))
        NumericUpDown1.Refresh()
        NumericUpDown3.Value = (MyData.Tables.Item("pays").Rows.Item(0).Item("dwts"))
        NumericUpDown3.Refresh()
        NumericUpDown2.Value = (MyData.Tables.Item("pays").Rows.Item(0).Item("grams"))
        NumericUpDown2.Refresh()
        SF1 = NumericUpDown1.Value / 100
        SF2 = NumericUpDown2.Value / 100
        SF3 = NumericUpDown3.Value / 100
        AdjustPays()
        refreshview()
        drawgrid()
        drawgraph()
        optionsset = False
        starting = False
    End Sub


    ''' <summary>
    ''' Applies DefaultUnits to the checkboxes, Scrapfactor and weightstate; as in Form1_Load, 1
    ''' selects the third checkbox and 3 the first.
    ''' </summary>
    Private Sub updatedefaultunits()

        UpdateUnits = False

        If DefaultUnits = 1 Then
            CheckBox3.Checked = True
            CheckBox2.Checked = False
            CheckBox1.Checked = False
            Scrapfactor = SF3
            weightstate = 3
        End If


        If DefaultUnits = 2 Then
            CheckBox3.Checked = False
            CheckBox2.Checked = True
            CheckBox1.Checked = False
            Scrapfactor = SF2
            weightstate = 2
        End If

        If DefaultUnits = 3 Then
            CheckBox3.Checked = False
            CheckBox2.Checked = False
            CheckBox1.Checked = True
            Scrapfactor = SF1
            weightstate = 1
        End If

    End Sub

End Class
