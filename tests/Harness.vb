<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as Sub Main does, on a copy of the shipped data file, and drives it the
''' way a user does: through its menu items, buttons, keys and dialogs.
''' </summary>
Module Harness
    Public ReadOnly QuoteFile As String = Path.GetTempFileName()

    ''' <summary>
    ''' Loads a fresh copy of the shipped data file as Sub Main does, with the quotes read from
    ''' QuoteFile, which starts out missing, and an update every second.
    ''' </summary>
    Public Sub NewData()
        DataFile = Path.GetTempFileName()
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GoldBug.xml"), DataFile, True)
        LoadData()
        File.Delete(QuoteFile)
        MyData.Tables.Item("Options").Rows.Item(0).Item("QuoteUrl") = New Uri(QuoteFile).AbsoluteUri
        updatetimer = 1
        QuoteText = ""
        CurrentGold = 0
        CurrentSilver = 0
    End Sub

    ''' <summary>Shows a new Form1 and lets its first Timer1 tick run.</summary>
    Public Function Start() As Form1
        Dim Main As New Form1
        Main.Show()
        Pump(800)
        Return Main
    End Function

    Public Sub Pump(ByVal Milliseconds As Integer)
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < Until
    End Sub

    ''' <summary>Runs Open, and Answer on the modal dialog of type T that it shows.</summary>
    Public Sub OnDialog(Of T As Form)(ByVal Open As Action, ByVal Answer As Action(Of T))
        Dim Watch As New Timer With {.Interval = 100}
        AddHandler Watch.Tick, Sub()
                                   Dim Dialog As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(F) F.Modal)
                                   If Dialog Is Nothing Then Exit Sub
                                   Watch.Stop()
                                   Answer(Dialog)
                               End Sub
        Watch.Start()
        Open()
        Watch.Dispose()
    End Sub

    ''' <summary>Answers File > Set Manual Price with a price.</summary>
    Public Sub SetManualPrice(ByVal Main As Form1, ByVal Price As String)
        OnDialog(Of Form)(Sub() Main.MenuItem19.PerformClick(),
                          Sub(Box)
                              Box.Controls.OfType(Of TextBox).First.Text = Price
                              Box.AcceptButton.PerformClick()
                          End Sub)
    End Sub

    Public Sub PressEnter(ByVal Box As TextBox)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Box, {New KeyPressEventArgs(ChrW(13))})
    End Sub
End Module
