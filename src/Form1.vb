''' <summary>
''' Runs a tray-resident activity timer. The form starts hidden behind NotifyIcon1, and the user
''' opens it to log a new activity or to continue or finish the current one, with each save written
''' to the history and tag tables through the typed table adapters. currentID holds the history row
''' being timed (-1 when none) and deadline holds its planned end (Date.MinValue when none);
''' addActivity sets both and the Finished path resets them. Timer1 waits until deadline and then
''' reopens the form on the current activity, while Timer2 rewrites the tray tooltip with the time
''' left. showMe(ID) calls showMe() first, which clears the fields and reloads the tags, and then
''' fills them from the stored row.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Created once with Form1; every report request rebinds and shows this same instance.
    ''' </summary>
    Private report As New ReportForm
    Private deadline As DateTime
    Public currentID As Integer = -1
    Private finishedTime As DateTime

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Application.Exit closes with a reason other than UserClosing, so Form1_FormClosing lets
        ' this close go through.
        NotifyIcon1.Dispose()
        Me.Dispose()
        Application.Exit()
    End Sub

    Private Sub UpdateActivityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateActivityToolStripMenuItem.Click
        ' Only addActivity makes this item visible, and the Finished path hides it again when it
        ' resets currentID, so a current activity exists whenever it can be clicked.
        showMe(currentID)
    End Sub

    Private Sub showMe()
        ' Reverses hideMe and always starts from a cleared new-activity tab with the tag list
        ' reloaded.
        NotifyIcon1.Visible = False
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.ShowInTaskbar = True
        initTab1()
        initTagList()
        My.Computer.Audio.Play("security.wav")
    End Sub

    Private Sub initTagList()
        ' Adds one unchecked item for each row of GetDistinctData; showMe(ID) needs this list
        ' filled before it checks the activity's tags by name.
        Dim TagAdapter As New myHistoryDataSetTableAdapters.TagHistorySetTableAdapter
        Dim TagData As myHistoryDataSet.TagHistorySetDataTable = TagAdapter.GetDistinctData()
        TagCheckList.Items.Clear()
        Dim TagRow As myHistoryDataSet.TagHistorySetRow
        For Each TagRow In TagData.Rows
            TagCheckList.Items.Add(TagRow.TagName, False)
        Next

    End Sub
    Private Sub showMe(ByVal ID As Integer)

        ' showMe() runs first to reset the fields and reload the tags, and the stored values below
        ' then overwrite the reset. ID is expected to match a stored row, since only the first row
        ' is read.
        showMe()
        Dim ta As New myHistoryDataSetTableAdapters.historyTableAdapter
        Dim data As myHistoryDataSet.historyDataTable = ta.GetDataBy(ID)

        ActivityStartTimePicker.Value = data.Item(0).StartTime

        SubjectTextBox.Text = data.Item(0).ActivityTitle
        DetailsTextBox.Text = data.Item(0).ActivityDetails
        DurationNumericUpDown.Value = data.Item(0).PlannedDuration

        ' Maps the stored unit text to combo indexes 0, 1 and 2 for Minute, Hour and Day.
        Select Case data.Item(0).DurationUnit
            Case "Minute"
                UnitComboBox.SelectedIndex = 0
            Case "Hour"
                UnitComboBox.SelectedIndex = 1
            Case "Day"
                UnitComboBox.SelectedIndex = 2
            Case Else
                ' Throughout this form Date.MinValue means "no deadline".
                deadline = Date.MinValue
        End Select

        Dim tagTa As New myHistoryDataSetTableAdapters.TagHistorySetTableAdapter
        Dim tagData As myHistoryDataSet.TagHistorySetDataTable = tagTa.GetDataByHistoryID(ID)
        Dim row As myHistoryDataSet.TagHistorySetRow
        ' For each tag linked to this activity, the first checklist item with the same name is
        ' checked; a tag missing from the list checks nothing.
        For Each row In tagData.Rows
            Dim i As Integer
            For i = 0 To TagCheckList.Items.Count - 1
                If TagCheckList.Items.Item(i) = row.TagName Then
                    TagCheckList.SetItemChecked(i, True)
                    Exit For
                End If
            Next

        Next

        ActivityStartTimePicker.Enabled = False
        OKBtn.Visible = False
        ContinueBtn.Visible = True
        FinishedBtn.Visible = True
        ' finishedTime is captured when the activity is reopened, not when Finished is clicked, so
        ' the time this form stays open is not counted in the actual duration.
        finishedTime = Now

    End Sub
    Private Sub initTab1()
        ' The start picker is set to Now and kept disabled, so a new activity starts when the form
        ' was opened.
        TabControl1.SelectedIndex = 1
        ActivityStartTimePicker.Value = Now
        SubjectTextBox.Text = ""
        DetailsTextBox.Text = ""
        DurationNumericUpDown.Value = 0.0
        UnitComboBox.SelectedIndex = 0
        NewTagTextBox.Text = ""

        ActivityStartTimePicker.Enabled = False
        OKBtn.Visible = True
        ContinueBtn.Visible = False
        FinishedBtn.Visible = False

    End Sub
    Private Sub hideMe()
        ' Leaves the taskbar, minimizes and hides, then shows the tray icon so a double-click can
        ' bring the form back.
        Me.ShowInTaskbar = False
        Me.WindowState = FormWindowState.Minimized

        Me.Hide()
        NotifyIcon1.Visible = True

    End Sub
    Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' No activity exists at start-up, so the update item is hidden and the form goes straight
        ' to the tray.
        UpdateActivityToolStripMenuItem.Visible = False


        hideMe()

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        showMe()

    End Sub

    Private Function getDeadline(ByVal starttime As DateTime, ByVal duration As Integer, ByVal unit As String) As DateTime
        ' For example, 10:00 with 2 and Hour gives 12:00. Any other unit text returns
        ' Date.MinValue, which callers treat as no deadline.
        Select Case unit
            Case "Minute"
                getDeadline = starttime.AddMinutes(duration)
            Case "Hour"
                getDeadline = starttime.AddHours(duration)
            Case "Day"
                getDeadline = starttime.AddDays(duration)
            Case Else
                getDeadline = Date.MinValue
        End Select
    End Function

    Private Sub updateActivity()
        Dim ta As New myHistoryDataSetTableAdapters.historyTableAdapter
        ' Writes the fields into the currentID row, then replaces its tags: every existing link is
        ' deleted and the checked items plus the new names are inserted again.
        Dim data As myHistoryDataSet.historyDataTable = ta.GetDataBy(currentID)
        If data.Count > 0 Then
            data.Item(0).ActivityTitle = SubjectTextBox.Text
            data.Item(0).ActivityDetails = DetailsTextBox.Text
            data.Item(0).PlannedDuration = DurationNumericUpDown.Value
            data.Item(0).DurationUnit = UnitComboBox.SelectedItem
        End If
        ta.Update(data)

        ' For example, "work, ,home" splits into three parts; the blank one is skipped and the
        ' others are inserted trimmed unless that name is already checked.
        Dim NewTagArray() As String = Split(NewTagTextBox.Text, ",")
        Dim tagTa As New myHistoryDataSetTableAdapters.TagHistoryTableAdapter
        tagTa.DeleteByHistoryID(currentID)

        Dim tagName As String
        For Each tagName In TagCheckList.CheckedItems
            tagTa.Insert(tagName, currentID)
        Next

        For Each tagName In NewTagArray


            If tagName.Trim.Length > 0 AndAlso Not TagCheckList.CheckedItems.Contains(tagName.Trim) Then
                tagTa.Insert(tagName.Trim, currentID)
            End If
        Next


        SubjectTextBox.AutoCompleteCustomSource.Add(SubjectTextBox.Text)
        ' A zero duration means no countdown, so Timer1 is stopped and the deadline cleared.
        If DurationNumericUpDown.Value > 0 Then
            ' The deadline counts from the stored start time in the picker, so a new duration is
            ' measured from when the activity began, not from now.
            deadline = getDeadline(ActivityStartTimePicker.Value, DurationNumericUpDown.Value, UnitComboBox.SelectedItem)
            If deadline <> Date.MinValue Then
                ' The interval is in milliseconds, so it must be positive when this runs. For
                ' example, a deadline 90 minutes away gives 5400 s * 1000 = 5,400,000 ms. It is
                ' capped at the longest interval (about 24.8 days); Timer1_Tick waits out the rest.
                Timer1.Interval = Math.Min(DateDiff(DateInterval.Second, Now(), deadline) * 1000, Integer.MaxValue)
                Timer1.Start()
                Timer2.Start()
            End If

        Else
            Timer1.Stop()
            Timer1.Enabled = False
            deadline = Date.MinValue
        End If

    End Sub
    Private Sub addActivity()

        ' The whole table is loaded only to append the row. GetLastID must follow Update so
        ' currentID holds the new key before tags are linked to it.
        Dim ta As New myHistoryDataSetTableAdapters.historyTableAdapter
        Dim data As myHistoryDataSet.historyDataTable = ta.GetData()
        Dim row As myHistoryDataSet.historyRow = data.NewRow()
        row.StartTime = ActivityStartTimePicker.Value
        row.ActivityTitle = SubjectTextBox.Text
        row.ActivityDetails = DetailsTextBox.Text
        row.PlannedDuration = DurationNumericUpDown.Value
        row.DurationUnit = UnitComboBox.SelectedItem
        data.AddhistoryRow(row)

        ta.Update(data)
        currentID = CInt(ta.GetLastID())
        UpdateActivityToolStripMenuItem.Visible = True

        Dim NewTagArray() As String = Split(NewTagTextBox.Text, ",")
        Dim tagTa As New myHistoryDataSetTableAdapters.TagHistoryTableAdapter
        Dim tagName As String
        For Each tagName In TagCheckList.CheckedItems
            tagTa.Insert(tagName, currentID)
        Next
        For Each tagName In NewTagArray

            If tagName.Trim.Length > 0 AndAlso Not TagCheckList.CheckedItems.Contains(tagName.Trim) Then
                tagTa.Insert(tagName.Trim, currentID)
            End If

        Next

        SubjectTextBox.AutoCompleteCustomSource.Add(SubjectTextBox.Text)
        If DurationNumericUpDown.Value > 0 Then
            ' Unlike updateActivity, the countdown here starts from Now.
            deadline = getDeadline(Now, DurationNumericUpDown.Value, UnitComboBox.SelectedItem)
            If deadline <> Date.MinValue Then
                Timer1.Interval = Math.Min(DateDiff(DateInterval.Second, Now(), deadline) * 1000, Integer.MaxValue)
                Timer1.Start()
                Timer2.Start()
            End If

        Else
            Timer1.Stop()
            Timer1.Enabled = False
            deadline = Date.MinValue
        End If

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        hideMe()
    End Sub


    Private Sub OKBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBtn.Click


        If Me.SubjectTextBox.Text.Length > 0 Then
            ' Starting an activity while another is current stamps the old one's InterruptTime and
            ' drops it as current. An empty subject saves nothing and just hides the form.
            If currentID <> -1 Then
                Me.interruptActivity()
                Me.currentID = -1
            End If
            addActivity()
        End If

        hideMe()


    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        hideMe()

    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the window only hides the form to the tray. The Exit menu is the only way to
        ' quit, but a logoff or shutdown still closes it.
        If e.CloseReason = CloseReason.UserClosing Then
            hideMe()
            e.Cancel = True
        End If
    End Sub


    Private Sub ReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportToolStripMenuItem.Click
        Dim ta As New myHistoryDataSetTableAdapters.historyTableAdapter
        Dim data As myHistoryDataSet.historyDataTable = ta.GetData()

        report.DataGridView1.DataSource = data
        report.DataGridView1.Refresh()
        report.Show()

    End Sub

    ''' <summary>
    ''' Timer1 fires once at the deadline to reopen the form, then stops so it does not repeat.
    ''' A deadline beyond the longest interval is reached in more than one wait.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If DateDiff(DateInterval.Second, Now(), deadline) > 0 Then
            Timer1.Interval = Math.Min(DateDiff(DateInterval.Second, Now(), deadline) * 1000, Integer.MaxValue)
            Return
        End If
        showMe(currentID)
        Timer1.Stop()
    End Sub


    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        If deadline <> Date.MinValue Then
            Dim countdownText As String = ""

            ' Units are added from largest to smallest, and once one is shown the smaller ones
            ' follow even when zero. For example, 1 day 2 hours 3 minutes 4 seconds away gives 1
            ' day, 26 Mod 24 = 2 hours, 1563 Mod 60 = 3 minutes and 93784 Mod 60 = 4 seconds.
            If DateDiff(DateInterval.Day, Now(), deadline) > 0 Then
                countdownText = countdownText & DateDiff(DateInterval.Day, Now(), deadline) & " day(s) "
            End If

            If countdownText <> "" Or DateDiff(DateInterval.Hour, Now(), deadline) > 0 Then
                countdownText = countdownText & DateDiff(DateInterval.Hour, Now, deadline) Mod 24 & " hour(s) "
            End If

            If countdownText <> "" Or DateDiff(DateInterval.Minute, Now(), deadline) > 0 Then
                countdownText = countdownText & DateDiff(DateInterval.Minute, Now(), deadline) Mod 60 & " minute(s) "
            End If

            countdownText = countdownText & DateDiff(DateInterval.Second, Now(), deadline) Mod 60 & " seconds(s) "
            Me.NotifyIcon1.Text = countdownText

            If deadline < Now() Then
                Me.NotifyIcon1.Text = "Idle"
                Timer2.Stop()


            End If
        Else
            Me.NotifyIcon1.Text = "Idle"

        End If
        Timer2.Start()
    End Sub



    Private Sub ContinueBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContinueBtn.Click

        ' For example, an activity started at 09:00 for 30 Minute has its deadline at 09:30, so
        ' continuing at 10:00 is refused until the duration is raised past 60.
        Dim dl As DateTime = getDeadline(ActivityStartTimePicker.Value, DurationNumericUpDown.Value, UnitComboBox.SelectedItem)


        ' Refuse to continue while the recomputed deadline is already past. Otherwise
        ' updateActivity would set Timer1 to a zero or negative interval, which the timer rejects.
        ' A zero duration has no countdown, so it is never past.
        If DurationNumericUpDown.Value > 0 And dl <> Date.MinValue And dl < Now Then
            MessageBox.Show("Please adjust the duration first.")
        Else
            Me.updateActivity()
            hideMe()
        End If

    End Sub

    Private Sub FinishedBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinishedBtn.Click

        ' finishActivity looks the row up by currentID, so it must run before currentID is reset.
        ' Clearing currentID also keeps the next OK from interrupting this finished activity.
        finishActivity()
        UpdateActivityToolStripMenuItem.Visible = False
        currentID = -1
        hideMe()
        Timer2.Stop()
        Timer1.Stop()
        NotifyIcon1.Text = "Idle"
    End Sub
    Private Sub finishActivity()
        Dim ta As New myHistoryDataSetTableAdapters.historyTableAdapter
        Dim data As myHistoryDataSet.historyDataTable = ta.GetDataBy(currentID)
        If data.Count > 0 Then
            ' Whole minutes from StartTime to finishedTime; a start of 09:00 and a finishedTime of
            ' 10:30 give 90.
            data.Item(0).ActualDuration = DateDiff(DateInterval.Minute, data.Item(0).StartTime, finishedTime)
            data.Item(0).ActualFinishTime = finishedTime
            ta.Update(data)

        End If


    End Sub
    Private Sub interruptActivity()
        Dim ta As New myHistoryDataSetTableAdapters.historyTableAdapter
        Dim data As myHistoryDataSet.historyDataTable = ta.GetDataBy(currentID)
        If data.Count > 0 Then
            ' Only InterruptTime changes; the other fields of the row are left as stored.
            data.Item(0).InterruptTime = Now
            ta.Update(data)
        End If
    End Sub

    Private Sub NewActivityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewActivityToolStripMenuItem.Click
        ' currentID is kept, so saving with OK interrupts any current activity.
        showMe()
    End Sub
End Class
