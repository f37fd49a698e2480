' Drives FormMain as the program builds it, in a real window under Xvfb.
Public Class FormMainTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance of the test class for each test, so every test gets its own
    ''' freshly built FormMain.
    ''' </summary>
    Private ReadOnly main As New FormMain

    Public Sub New()
        ' Showing the form runs its Load handler, which the first test relies on for the eight
        ' output rows and the visible logo.
        main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToArray takes a snapshot because closing a form removes it from Application.OpenForms
        ' during the loop; this also closes any About or Freeware window a failed test left open.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            f.Close()
        Next
    End Sub

    Private Sub AddEvent(ByVal dateText As String)
        ' The second column is the date cell whose text FormMain parses when it formats the cell
        ' and when it calculates.
        main.eventsDataGridView.Rows.Add("event", dateText)
    End Sub

    ' Runs the click, closes the message box it opens from inside the box's own modal loop, and
    ' returns the box's text, which Mono keeps in the field msgbox_text.
    Private Function MessageOf(ByVal click As Action) As String
        Dim text As String = Nothing
        ' A WinForms Timer ticks through the message loop, so it still fires while the modal
        ' message box blocks click() inside its own loop.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToArray()
                                        ' The field is read by reflection because it is
                                        ' non-public; if no modal form is open, text stays
                                        ' Nothing.
                                        text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f)
                                        f.Close()
                                    Next
                                End Sub
        closer.Start()
        click()
        ' The timer is disposed once click returns, so it cannot close modal forms opened later in
        ' the test.
        closer.Dispose()
        Return text
    End Function

    <Fact>
    Public Sub WindowLoadsWithHiddenOutputAndLogo()
        Assert.Equal(8, main.outputDataGridView.RowCount)
        Assert.False(main.outputDataGridView.Visible)
        Assert.True(main.PictureBox1.Visible)
        Assert.NotNull(main.PictureBox1.Image)
    End Sub

    <Fact>
    Public Sub DateTimeCellShowsValidDateLongAndInvalidTextInRed()
        Dim color As Drawing.Color
        ' color keeps the fore color of whichever cell was formatted last, so after row 1's
        ' FormattedValue is read it holds the colour of the garbage cell.
        AddHandler main.eventsDataGridView.CellFormatting, Sub(s, e) color = e.CellStyle.ForeColor
        AddEvent("1980-01-01 10:30")
        AddEvent("garbage")

        Dim valid As Date = New Date(1980, 1, 1, 10, 30, 0)
        Assert.Equal(valid.ToLongDateString() & " " & valid.ToShortTimeString(), main.eventsDataGridView.Rows(0).Cells(1).FormattedValue)
        ' This status is read right after the valid cell was formatted, and before the invalid one
        ' replaces it.
        Assert.Equal("Ready", main.ToolStripStatusLabel1.Text)

        Assert.Equal("garbage", main.eventsDataGridView.Rows(1).Cells(1).FormattedValue)
        Assert.Equal(Drawing.Color.Red, color)
        Assert.Equal("garbage is not a valid date.", main.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub CalculateFillsOutputForEveryUnitAtChosenSpeed()
        ' Ages of 1000 and 2000 days sum to 3000 days, and two events bring the sum closer
        ' twice as fast as time passes.
        Dim now As Date = Date.Now
        AddEvent(now.AddDays(-1000).ToString())
        AddEvent(now.AddDays(-2000).ToString())
        ' Selects the option that the expected targets below are computed for.
        main.RadioButton3.Checked = True
        main.ButtonCalculate.PerformClick()

        ' Example: the Days target is 4000 days and the ages sum to 3000 days, so (4000 - 3000) /
        ' 2 gives a due date 500 days from now.
        Dim expected(,) As Object = {
            {300000000.0, "Seconds", now.AddSeconds((300000000.0 - 259200000.0) / 2)},
            {5000000.0, "Minutes", now.AddMinutes((5000000.0 - 4320000.0) / 2)},
            {80000.0, "Hours", now.AddHours((80000.0 - 72000.0) / 2)},
            {4000.0, "Days", now.AddDays((4000.0 - 3000.0) / 2)},
            {500.0, "Weeks", now.AddDays((500.0 * 7 - 3000.0) / 2)},
            {200.0, "Moons", now.AddDays((200.0 * 29.5305891203704 - 3000.0) / 2)},
            {100.0, "Months", now.AddDays((100.0 * 30.4375 - 3000.0) / 2)},
            {10.0, "Years", now.AddDays((10.0 * 365.25 - 3000.0) / 2)}}
        Assert.True(main.outputDataGridView.Visible)
        For i As Integer = 0 To 7
            Dim cells As DataGridViewCellCollection = main.outputDataGridView.Rows(i).Cells
            Assert.Equal(expected(i, 0), cells(0).Value)
            Assert.Equal(expected(i, 1), cells(1).Value)
            Dim due As Date = expected(i, 2)
            ' The ±5 second window covers the gap between this test's now and the form's own clock
            ' reading.
            Assert.InRange(CType(cells(2).Value, Date), due.AddSeconds(-5), due.AddSeconds(5))
        Next
        ' Months is due soonest: (3043.75 - 3000) / 2 = 21.875 days. Years follows at 326.25 days,
        ' and Seconds and Minutes come at about 236 days.
        Assert.Equal(6, main.outputDataGridView.SelectedRows.Cast(Of DataGridViewRow).Single().Index)
        Assert.Equal("First SillyDate: " & CType(main.outputDataGridView.Rows(6).Cells(2).Value, Date).ToLongDateString(), main.ToolStripStatusLabel1.Text)
    End Sub

    <Theory>
    <InlineData("garbage", "No valid date")>
    <InlineData("2999-01-01", "Sum of current ages is negative")>
    Public Sub CalculateWithoutPositiveSumShowsMessageAndNoOutput(ByVal dateText As String, ByVal message As String)
        ' Garbage leaves no parseable date. A date in 2999 gives a negative age, so the sum is
        ' below zero.
        AddEvent(dateText)
        Assert.StartsWith(message, MessageOf(AddressOf main.ButtonCalculate.PerformClick))
        Assert.False(main.outputDataGridView.Visible)
        Assert.True(main.PictureBox1.Visible)
    End Sub

    <Fact>
    Public Sub ClearEventsAndEnteringEventsHideOutput()
        AddEvent("2000-01-01")
        main.ButtonCalculate.PerformClick()
        Assert.True(main.outputDataGridView.Visible)
        main.clearEventsButton.PerformClick()
        ' The one remaining row is the grid's empty new-row placeholder.
        Assert.Equal(1, main.eventsDataGridView.RowCount)
        Assert.False(main.outputDataGridView.Visible)
        Assert.True(main.PictureBox1.Visible)

        AddEvent("2000-01-01")
        main.ButtonCalculate.PerformClick()
        Assert.True(main.outputDataGridView.Visible)
        ' Focusing the events grid counts as entering events, so it hides the results again.
        main.eventsDataGridView.Focus()
        Assert.False(main.outputDataGridView.Visible)
        Assert.True(main.PictureBox1.Visible)
    End Sub

    <Fact>
    Public Sub FreewareOpensWithNoticeAndCloses()
        main.FreewareToolStripMenuItem.PerformClick()
        ' Single also asserts that exactly one Freeware window is open.
        Dim freeware As FormFreeware = Application.OpenForms.OfType(Of FormFreeware).Single()
        Assert.Contains("free of charge", freeware.FreewareText.Text)
        freeware.ButtonClose.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of FormFreeware))
    End Sub

    <Fact>
    Public Sub AboutOpensWithVersionAndCloses()
        main.AboutToolStripMenuItem.PerformClick()
        Dim about As AboutSillyDates = Application.OpenForms.OfType(Of AboutSillyDates).Single()
        Assert.Contains(GetType(FormMain).Assembly.GetName().Version.ToString(), about.LabelVersion.Text)
        about.ButtonClose.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of AboutSillyDates))
    End Sub

    <Fact>
    Public Sub ContentsWithoutHelpFileSaysItIsMissing()
        Dim before As String = Environment.CurrentDirectory
        ' Switches to a new, empty temporary directory so no help file is found there; Finally
        ' restores the directory so later tests are unaffected.
        Environment.CurrentDirectory = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        Try
            Assert.Equal("Help file is missing!", MessageOf(AddressOf main.ContentsToolStripMenuItem.PerformClick))
        Finally
            Environment.CurrentDirectory = before
        End Try
    End Sub

End Class
