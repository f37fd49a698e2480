Public Class FormMain

    Private Const cSecond As Integer = 1
    Private Const cMinute As Integer = 2
    Private Const cHour As Integer = 3
    Private Const cDay As Integer = 4
    Private Const cWeek As Integer = 5
    Private Const cMoon As Integer = 6
    Private Const cMonth As Integer = 7
    Private Const cYear As Integer = 8

    ''' <summary>
    ''' Row index is the unit constant (row 0 unused) and column is the divide type from the radio
    ''' buttons, so each entry is the step for round targets of that unit at that setting.
    ''' </summary>
    Private targetMultiple(,) As Long = { _
                    {0, 0, 0, 0}, _
                    {10000000000, 1000000000, 100000000, 10000000}, _
                    {100000000, 10000000, 1000000, 100000}, _
                    {1000000, 100000, 10000, 1000}, _
                    {100000, 10000, 1000, 100}, _
                    {10000, 1000, 100, 10}, _
                    {10000, 1000, 100, 10}, _
                    {10000, 1000, 100, 10}, _
                    {1000, 100, 10, 1}}

    Private units() As String = {"", "Seconds", "Minutes", "Hours", "Days", _
                            "Weeks", "Moons", "Months", "Years"}

    Private Sub eventsDataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles eventsDataGridView.CellFormatting

        'to format the cell value to show long date/time format
        'if the value is invalid date/time, show it in red and show error
        'message in the status bar

        If eventsDataGridView.Columns(e.ColumnIndex).Name = "colDateTime" Then

            ' Value is Nothing on the new-row placeholder and in untouched cells.
            If Not e Is Nothing AndAlso Not e.Value Is Nothing Then

                Try

                    ' Parsing uses the current culture, so the same text can be valid on one
                    ' machine and rejected on another.
                    e.Value = Date.Parse(e.Value.ToString).ToLongDateString & " " & _
                              Date.Parse(e.Value.ToString).ToShortTimeString

                    e.FormattingApplied = True

                    'there may be error message from previous event, so clear it 
                    ToolStripStatusLabel1.Text = "Ready"

                Catch ex As FormatException

                    ' Only the colour and message change, and the invalid text is left in the
                    ' cell. The calculate handler skips that row through IsDate.
                    ToolStripStatusLabel1.Text = e.Value.ToString & " is not a valid date."
                    e.CellStyle.ForeColor = System.Drawing.Color.Red

                End Try

            End If

        End If

    End Sub

    Private Sub ButtonCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalculate.Click

        'clear any selected cell(s) in the events table (just for GUI purpose)
        eventsDataGridView.ClearSelection()

        'and set the focus to the button so that the selected row(s) in the 
        'output table is temporary highlighted a little bit (just for GUI purpose)
        ButtonCalculate.Focus()

        ' Columns 1 to 5 hold: current summed age in that unit, next round target, amount still to
        ' go, amount per event, and that amount in seconds. Index 0 is unused.
        Dim workMatrix(cYear, 5) As Double

        ' Captured once so that every age and every result date uses the same reference instant.
        Dim timeNow As Date = Now
        Dim timeEvent As Date = Now

        Dim lastRowIndex As Integer = 0        'the total number of rows in the events table
        lastRowIndex = eventsDataGridView.RowCount - 1

        Dim sumCurrentAgesTemp As Long
        Dim countEntries As Integer

        sumCurrentAgesTemp = 0
        countEntries = 0

        'calculate sum of current ages and count entries
        Dim i As Integer
        ' The last row is skipped because it is the grid's empty new-row placeholder.
        For i = 0 To lastRowIndex - 1
            If IsDate(eventsDataGridView.Rows(i).Cells(1).Value) Then
                timeEvent = eventsDataGridView.Rows(i).Cells(1).Value
                ' An event in the future gives a negative age and lowers the sum.
                sumCurrentAgesTemp = sumCurrentAgesTemp + DateDiff("s", timeEvent, timeNow)
                countEntries = countEntries + 1
            End If
        Next

        Dim strError As String

        If countEntries = 0 Then    'invalid date or no entry

            strError = "No valid date" & vbCrLf & _
                       "To calculate SillyDates you should enter at least" & vbCrLf & _
                       "one valid date in the events table"
            MsgBox(strError)

        ElseIf sumCurrentAgesTemp <= 0 Then 'sum of current ages should be positive
            strError = "Sum of current ages is negative"
            MsgBox(strError)

        Else    'proceed to calculate and show result 

            'basis unit
            'the basis unit is second
            'other units will be derived from seconds
            workMatrix(cSecond, 1) = sumCurrentAgesTemp

            'derived units
            workMatrix(cMinute, 1) = sumCurrentAgesTemp / 60
            workMatrix(cHour, 1) = sumCurrentAgesTemp / 3600

            workMatrix(cDay, 1) = sumCurrentAgesTemp / (3600 * 24)
            workMatrix(cWeek, 1) = workMatrix(cDay, 1) / 7

            '  synodic period and average duration of the Lunar Month
            '  Lunar Month
            '  Wikipedia
            workMatrix(cMoon, 1) = workMatrix(cDay, 1) / 29.5305891203704

            'as per wikipedia, the ancient Chinese and Romans used months of 29 or 30 days - mean value of 365.25 / 12 = 30.4375 
            'source: http://en.wikipedia.org/wiki/Month
            workMatrix(cMonth, 1) = workMatrix(cDay, 1) / 30.4375

            '  because of leap years the length of a calendar year is taken as 365.25 days on average
            workMatrix(cYear, 1) = workMatrix(cDay, 1) / 365.25

            ' With no other radio checked, the else branch gives 3, which is what RadioButton4
            ' selects.
            Dim whichDivideType As Integer = 1  'instantiate
            'determine which divide type radio is triggered

            If RadioButton1.Checked = True Then
                whichDivideType = 0
            ElseIf RadioButton2.Checked = True Then
                whichDivideType = 1
            ElseIf RadioButton3.Checked = True Then
                whichDivideType = 2
            Else
                whichDivideType = 3
            End If


            Dim m As Integer

            For m = 1 To cYear
                ' Always moves to the next multiple above the current value, even when the value
                ' is already exact. For example, 12,345 days with step 1,000 gives Truncate(12.345
                ' + 1) * 1000 = 13,000.
                workMatrix(m, 2) = Math.Truncate(workMatrix(m, 1) / targetMultiple(m, whichDivideType) + 1) * targetMultiple(m, whichDivideType)
                workMatrix(m, 3) = workMatrix(m, 2) - workMatrix(m, 1)
                ' All events age together, so the sum grows countEntries units per unit of real
                ' time. For example, 300 days short with 3 events is reached in 100 days.
                workMatrix(m, 4) = workMatrix(m, 3) / countEntries
            Next

            ' Convert values to seconds to allow simple addition between units
            ' The last column here represents the number of seconds until the date exceeds the target
            'remember here that seconds is the basis unit
            workMatrix(cSecond, 5) = workMatrix(cSecond, 4)
            ' These factors must match the divisors used above, otherwise the result dates drift
            ' from the targets.
            workMatrix(cMinute, 5) = workMatrix(cMinute, 4) * 60
            workMatrix(cHour, 5) = workMatrix(cHour, 4) * 3600
            workMatrix(cDay, 5) = workMatrix(cDay, 4) * 24 * 3600
            workMatrix(cWeek, 5) = workMatrix(cWeek, 4) * 7 * 24 * 3600
            workMatrix(cMoon, 5) = workMatrix(cMoon, 4) * 29.5305891203704 * 24 * 3600
            workMatrix(cMonth, 5) = workMatrix(cMonth, 4) * 30.4375 * 24 * 3600
            workMatrix(cYear, 5) = workMatrix(cYear, 4) * 365.25 * 24 * 3600

            'calculate the next SillyDate of each unit (column index 5)

            Dim nextSillyDate(cYear) As DateTime

            For m = 1 To cYear
                ' The seconds are added to the same timeNow the ages were measured from.
                nextSillyDate(m) = timeNow.AddSeconds(workMatrix(m, 5))
            Next

            Showoutput(True)

            'prepare formatting format for the first and third column
            Dim formatNumber As String = "#,##0"
            Dim formatDate As String = "dd MMM yyyy HH:mm"

            'and assign the format to the first and third column of the output table
            outputDataGridView.Columns(0).DefaultCellStyle.Format = formatNumber
            ' This format applies only because Date values, not strings, are stored in this
            ' column.
            outputDataGridView.Columns(2).DefaultCellStyle.Format = formatDate

            ' set the values in the output table
            For i = 1 To cYear
                ' Output row i - 1 matches matrix row i, since matrix row 0 is unused.
                outputDataGridView.Rows(i - 1).Cells(0).Value = workMatrix(i, 2)
                outputDataGridView.Rows(i - 1).Cells(1).Value = units(i)
                outputDataGridView.Rows(i - 1).Cells(2).Value = nextSillyDate(i)
            Next

            'clear selected rows from the output table (just for GUI purpose)
            outputDataGridView.ClearSelection()

            'find the earliest SillyDates date time
            Dim indexFirst As Integer = 1
            Dim firstDateTime As DateTime = nextSillyDate(1)

            For i = 2 To cYear
                ' A strict comparison keeps the lower unit when two dates are equal.
                If nextSillyDate(i) < firstDateTime Then
                    firstDateTime = nextSillyDate(i)
                    indexFirst = i
                End If
            Next

            outputDataGridView.Rows(indexFirst - 1).Selected = True

            ToolStripStatusLabel1.Text = "First SillyDate: " & firstDateTime.ToLongDateString()

        End If

    End Sub

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The count must equal cYear, because the calculate handler writes to rows 0 to cYear - 1
        ' without adding any.
        outputDataGridView.Rows.Add(cYear)

        'set "focus" cell color to misty rose, which matches with my logo color scheme
        'and more soft to the eyes
        eventsDataGridView.DefaultCellStyle.SelectionBackColor = Color.MistyRose
        eventsDataGridView.DefaultCellStyle.SelectionForeColor = Color.Black

        outputDataGridView.DefaultCellStyle.SelectionBackColor = Color.MistyRose
        outputDataGridView.DefaultCellStyle.SelectionForeColor = Color.Black

        outputDataGridView.ClipboardCopyMode = Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText

    End Sub

    Private Sub VisitDralarelWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitDralarelWebsiteToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.freeware-site.example")
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutSillyDates.Show()
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        ' The path is relative, so it is resolved against the current working directory.
        If My.Computer.FileSystem.FileExists("SillyDates Help.chm") Then
            Process.Start("Sillydates Help.chm")
        Else
            MsgBox("Help file is missing!")
        End If


    End Sub

    Private Sub clearEventsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearEventsButton.Click
        eventsDataGridView.Rows.Clear()
        Showoutput(False)
    End Sub

    Private Sub eventsDataGridView_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles eventsDataGridView.Enter
        'whenever the events table is active, hide the empty table & show the picture
        Showoutput(False)
    End Sub

    Private Sub Showoutput(ByVal show As Boolean)
        ' The grid and the picture sit at the same spot, so exactly one of them is shown.
        outputDataGridView.Visible = show
        PictureBox1.Visible = Not show
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub FreewareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreewareToolStripMenuItem.Click
        FormFreeware.Show()
    End Sub
End Class
