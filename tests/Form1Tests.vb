Imports System.IO
Imports System.Reflection
Imports MyHistory.myHistoryDataSetTableAdapters

''' <summary>
''' Drives Form1 as a user and its timers do, each test on a fresh database made from the schema.
''' </summary>
<TestFixture>
Public Class Form1Tests
    ''' <summary>
    ''' Created by Started and disposed in CloseForm. It stays Nothing in tests that build the form
    ''' another way.
    ''' </summary>
    Private form As Form1
    ''' <summary>
    ''' Temporary folder that holds this test's database.
    ''' </summary>
    Private folder As String

    <SetUp>
    Public Sub MakeDatabase()
        ' A GUID-named folder gives each test its own database, so no rows carry over between
        ' tests.
        folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(folder)
        ' SqlCeConnection expands |DataDirectory| from this AppDomain value, so a connection
        ' string that uses it points into this folder.
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
        ' The schema script below is read by a relative path, so the current directory must be the
        ' test output folder.
        Environment.CurrentDirectory = TestContext.CurrentContext.TestDirectory
        Using connection As New System.Data.SqlServerCe.SqlCeConnection()
            connection.ConnectionString = Global.MyHistory.My.MySettings.Default.myHistoryConnectionString
            connection.Open()
            Using command As New System.Data.SqlServerCe.SqlCeCommand()
                command.Connection = connection
                ' The whole schema script runs as one command on the new database.
                command.CommandText = File.ReadAllText("myHistory.sql")
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    <TearDown>
    Public Sub CloseForm()
        ' Tests that never call Started leave form as Nothing.
        If form IsNot Nothing Then
            ' Disposing the NotifyIcon explicitly takes its icon out of the tray along with the
            ' form.
            form.NotifyIcon1.Dispose()
            form.Dispose()
            form = Nothing
        End If
        ' The recursive delete removes the database file and anything else the test wrote there.
        Directory.Delete(folder, True)
    End Sub

    Private Sub Started()
        form = New Form1()
        form.Show()
        ' DoEvents lets Load and other queued messages run before the test goes on.
        Application.DoEvents()
    End Sub

    Private Shared Sub Fire(ByVal timer As Timer)
        ' OnTick is protected, so reflection raises Tick at once instead of waiting out the
        ' interval. DoEvents then runs whatever the handler queued.
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(timer, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Closes the window as a logoff or shutdown does; tells whether the close was cancelled.
    ''' </summary>
    Private Shared Function ShutDownCancelled(ByVal window As Form) As Boolean
        ' Cancel starts as False, so a True result can only come from a FormClosing handler.
        Dim closing As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
        ' Raises FormClosing as a shutdown would. Only the event's outcome is read back.
        GetType(Form).GetMethod("OnFormClosing", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(window, New Object() {closing})
        Return closing.Cancel
    End Function

    Private Shared Sub Click(ByVal item As ToolStripItem)
        item.PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Sub Click(ByVal button As Button)
        button.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Clicks the close box; tells whether the window went on to close.
    ''' </summary>
    Private Shared Function CloseBox(ByVal window As Form) As Boolean
        Dim closed As Boolean = False
        ' FormClosed is raised only when no handler cancelled the close.
        AddHandler window.FormClosed, Sub() closed = True
        window.Close()
        Application.DoEvents()
        Return closed
    End Function

    Private Sub NewActivity(ByVal subject As String, ByVal duration As Integer, ByVal unit As String, Optional ByVal typedTags As String = "")
        ' Opens a blank new-activity page first, as a user would.
        Click(form.NewActivityToolStripMenuItem)
        form.SubjectTextBox.Text = subject
        form.DetailsTextBox.Text = subject & " details"
        form.DurationNumericUpDown.Value = duration
        ' IndexOf returns -1 for a unit that is not listed, and that clears the selection.
        form.UnitComboBox.SelectedIndex = form.UnitComboBox.Items.IndexOf(unit)
        form.NewTagTextBox.Text = typedTags
        Click(form.OKBtn)
    End Sub

    Private Shared Function Stored() As myHistoryDataSet.historyDataTable
        ' Reads every history row fresh from the database on each call.
        Return New historyTableAdapter().GetData()
    End Function

    ''' <summary>
    ''' Stores an earlier start for the only activity, as if it had begun then.
    ''' </summary>
    Private Shared Sub MoveStart(ByVal startTime As Date)
        Dim ta As New historyTableAdapter()
        Dim data As myHistoryDataSet.historyDataTable = ta.GetData()
        ' Item(0) assumes exactly one stored activity. Update writes the changed start time back.
        data.Item(0).StartTime = startTime
        ta.Update(data)
    End Sub

    Private Shared Function TagsOf(ByVal id As Integer) As String()
        ' Sorting lets tests compare tags with AreEqual whatever order the database returns.
        Return New TagHistorySetTableAdapter().GetDataByHistoryID(id).Select(Function(row) row.TagName).OrderBy(Function(name) name).ToArray()
    End Function

    <Test>
    Public Sub StartsIntoTheTrayAndExitQuits()
        Dim main As Form1 = Nothing
        Dim visible, trayVisible, updateAvailable As Boolean
        Dim tip As String = Nothing
        ' Main blocks in its message loop, so the checks run from this timer inside that loop. The
        ' 200 ms gives startup time to show the tray.
        Dim probe As New Timer With {.Interval = 200}
        AddHandler probe.Tick, Sub()
                                   probe.Stop()
                                   ' Single fails unless Main made exactly one Form1.
                                   main = Application.OpenForms.OfType(Of Form1)().Single()
                                   ' Firing Timer2 refreshes the tray tip before it is read.
                                   Fire(main.Timer2)
                                   visible = main.Visible
                                   trayVisible = main.NotifyIcon1.Visible
                                   updateAvailable = main.UpdateActivityToolStripMenuItem.Available
                                   tip = main.NotifyIcon1.Text
                                   ' Exit ends the message loop, which lets Main return and the
                                   ' assertions below run.
                                   main.ExitToolStripMenuItem.PerformClick()
                               End Sub
        probe.Start()
        Global.MyHistory.My.MyApplication.Main(New String() {})

        Assert.IsFalse(visible)
        Assert.IsTrue(trayVisible)
        Assert.IsFalse(updateAvailable)
        Assert.AreEqual("Idle", tip)
        ' main was captured inside the probe, so it is still reachable after Main returned.
        Assert.IsTrue(main.IsDisposed)
    End Sub

    <Test>
    Public Sub NewActivityListsStoredTagsAndClearsFields()
        Started()
        ' "book" is stored for both activities, yet the list must show it once.
        NewActivity("Reading", 0, "Minute", "book, paper")
        NewActivity("Writing", 0, "Minute", "book")
        Click(form.NewActivityToolStripMenuItem)

        Assert.IsTrue(form.Visible)
        Assert.AreEqual(1, form.TabControl1.SelectedIndex)
        Assert.AreEqual("", form.SubjectTextBox.Text)
        Assert.AreEqual("", form.DetailsTextBox.Text)
        Assert.AreEqual(0, form.DurationNumericUpDown.Value)
        Assert.AreEqual("Minute", form.UnitComboBox.SelectedItem)
        Assert.AreEqual("", form.NewTagTextBox.Text)
        CollectionAssert.AreEquivalent(New String() {"book", "paper"}, form.TagCheckList.Items)
        Assert.AreEqual(0, form.TagCheckList.CheckedItems.Count)
        Assert.IsTrue(form.OKBtn.Visible)
        Assert.IsFalse(form.ContinueBtn.Visible)
    End Sub

    <Test>
    Public Sub OkStoresTheActivityAndItsTags()
        Started()
        NewActivity("Reading", 0, "Minute", "book")
        Click(form.NewActivityToolStripMenuItem)
        ' Index 0 is "book", the only tag stored so far.
        form.TagCheckList.SetItemChecked(0, True)
        form.SubjectTextBox.Text = "Writing"
        form.DetailsTextBox.Text = "a letter"
        form.DurationNumericUpDown.Value = 5
        ' Index 1 is the "Hour" unit, as the stored row confirms below.
        form.UnitComboBox.SelectedIndex = 1
        ' Typed tags are split on commas and trimmed; blanks and the checked name are skipped.
        form.NewTagTextBox.Text = " pen , ,book,ink"
        Click(form.OKBtn)
        ' Refreshes the tray tip for the assertion on the countdown text.
        Fire(form.Timer2)

        Dim row As myHistoryDataSet.historyRow = Stored().Single(Function(r) r.ID = form.currentID)
        Assert.AreEqual("Writing", row.ActivityTitle)
        Assert.AreEqual("a letter", row.ActivityDetails)
        Assert.AreEqual(5, row.PlannedDuration)
        Assert.AreEqual("Hour", row.DurationUnit)
        Assert.That(row.StartTime, NUnit.Framework.Is.EqualTo(Now).Within(TimeSpan.FromMinutes(1)))
        ' " pen , ,book,ink" splits into "pen", "", "book" and "ink". The blank is dropped and
        ' "book" is already checked, so each of the three names is stored once.
        CollectionAssert.AreEqual(New String() {"book", "ink", "pen"}, TagsOf(row.ID))
        Assert.IsFalse(form.Visible)
        Assert.IsTrue(form.UpdateActivityToolStripMenuItem.Available)
        ' Five hours less the seconds already elapsed, truncated, gives 4:59:59. The trailing
        ' space and "seconds(s)" are the form's exact text.
        Assert.AreEqual("4 hour(s) 59 minute(s) 59 seconds(s) ", form.NotifyIcon1.Text)
    End Sub

    <Test>
    Public Sub OkWithAnEmptySubjectStoresNothing()
        Started()
        NewActivity("", 5, "Minute", "book")

        Assert.AreEqual(0, Stored().Count)
        ' With no activity stored, no tag rows are stored either.
        Assert.IsEmpty(New TagHistorySetTableAdapter().GetDistinctData())
        Assert.IsFalse(form.Visible)
        ' Update stays hidden because no activity became current.
        Assert.IsFalse(form.UpdateActivityToolStripMenuItem.Available)
    End Sub

    <Test>
    Public Sub OkWhileAnotherIsCurrentStampsItsInterruptTime()
        Started()
        NewActivity("First", 0, "Minute")
        Dim first As Integer = form.currentID
        NewActivity("Second", 0, "Minute")

        Dim rows As myHistoryDataSet.historyDataTable = Stored()
        ' Starting a second activity stamps the interrupt time on the first one.
        Assert.That(rows.FindByID(first).InterruptTime, NUnit.Framework.Is.EqualTo(Now).Within(TimeSpan.FromMinutes(1)))
        Assert.IsTrue(rows.FindByID(form.currentID).IsInterruptTimeNull())
        Assert.AreNotEqual(first, form.currentID)
    End Sub

    <Test>
    Public Sub UpdateActivityReloadsTheCurrentActivityAndChecksItsTags()
        Started()
        ' "music" belongs to another activity, so it is listed below but left unchecked.
        NewActivity("Other", 0, "Minute", "music")
        NewActivity("Cooking", 3, "Day", "food, home")
        Click(form.UpdateActivityToolStripMenuItem)

        Assert.IsTrue(form.Visible)
        Assert.AreEqual("Cooking", form.SubjectTextBox.Text)
        Assert.AreEqual("Cooking details", form.DetailsTextBox.Text)
        Assert.AreEqual(3, form.DurationNumericUpDown.Value)
        Assert.AreEqual("Day", form.UnitComboBox.SelectedItem)
        CollectionAssert.AreEquivalent(New String() {"food", "home"}, form.TagCheckList.CheckedItems)
        ' The three items are music, food and home. The list holds every stored tag, not just the
        ' current activity's.
        Assert.AreEqual(3, form.TagCheckList.Items.Count)
        Assert.IsTrue(form.ContinueBtn.Visible)
        Assert.IsTrue(form.FinishedBtn.Visible)
        Assert.IsFalse(form.OKBtn.Visible)
    End Sub

    <Test>
    Public Sub ContinueStoresTheEditsAndReplacesTheTags()
        Started()
        NewActivity("Cooking", 30, "Minute", "food, home")
        Click(form.UpdateActivityToolStripMenuItem)
        form.SubjectTextBox.Text = "Baking"
        form.DetailsTextBox.Text = "bread"
        form.DurationNumericUpDown.Value = 2
        form.UnitComboBox.SelectedIndex = 1
        ' Unchecking "home" should remove it from the activity on Continue.
        form.TagCheckList.SetItemChecked(form.TagCheckList.Items.IndexOf("home"), False)
        form.NewTagTextBox.Text = "oven"
        Click(form.ContinueBtn)

        Dim row As myHistoryDataSet.historyRow = Stored().Single()
        Assert.AreEqual("Baking", row.ActivityTitle)
        Assert.AreEqual("bread", row.ActivityDetails)
        Assert.AreEqual(2, row.PlannedDuration)
        Assert.AreEqual("Hour", row.DurationUnit)
        ' "home" is gone and "oven" is added, so the tags are replaced, not merged.
        CollectionAssert.AreEqual(New String() {"food", "oven"}, TagsOf(row.ID))
        Assert.IsFalse(form.Visible)
        Assert.IsTrue(form.Timer1.Enabled)
        ' Two hours is 7,200,000 ms. The lower bound leaves 200 seconds for time already elapsed.
        Assert.That(form.Timer1.Interval, NUnit.Framework.Is.InRange(7000000, 7200000))
    End Sub

    <Test>
    Public Sub ContinuePastTheDeadlineSaysSoUnlessTheDurationIsZero()
        Started()
        NewActivity("Cooking", 30, "Minute", "food")
        ' Started 40 minutes ago on a 30-minute plan, so the deadline has passed.
        MoveStart(Now.AddMinutes(-40))
        Click(form.UpdateActivityToolStripMenuItem)
        form.SubjectTextBox.Text = "Baking"
        ' Each message box is counted and closed.
        Dim messages As Integer = 0
        ' The message box runs its own modal loop and blocks Click. This timer ticks inside that
        ' loop and closes the box.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each message As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
                                        messages += 1
                                        message.Close()
                                    Next
                                End Sub
        closer.Start()
        Click(form.ContinueBtn)

        Assert.AreEqual(1, messages)
        ' The warning kept the edit from being stored, and the window stays open for another try.
        Assert.AreEqual("Cooking", Stored().Single().ActivityTitle)
        Assert.IsTrue(form.Visible)

        ' A zero duration means no countdown, so it is never past.
        form.DurationNumericUpDown.Value = 0
        Click(form.ContinueBtn)
        closer.Stop()
        ' No further warning was shown, because a zero duration is never past.
        Assert.AreEqual(1, messages)
        Assert.AreEqual("Baking", Stored().Single().ActivityTitle)
        Assert.IsFalse(form.Visible)
        Assert.IsFalse(form.Timer1.Enabled)
    End Sub

    <Test>
    Public Sub FinishedStoresTheFinishTimeAndWholeMinutes()
        Started()
        NewActivity("Cooking", 30, "Minute")
        ' 95 seconds is one whole minute plus 35 seconds, so the stored duration should be 1.
        MoveStart(Now.AddSeconds(-95))
        Click(form.UpdateActivityToolStripMenuItem)
        Click(form.FinishedBtn)

        Dim row As myHistoryDataSet.historyRow = Stored().Single()
        Assert.AreEqual(1, row.ActualDuration)
        Assert.That(row.ActualFinishTime, NUnit.Framework.Is.EqualTo(Now).Within(TimeSpan.FromMinutes(1)))
        ' A currentID of -1 means no activity is current.
        Assert.AreEqual(-1, form.currentID)
        Assert.IsFalse(form.UpdateActivityToolStripMenuItem.Available)
        Assert.IsFalse(form.Visible)
        Assert.AreEqual("Idle", form.NotifyIcon1.Text)
    End Sub

    <Test>
    Public Sub DeadlineReopensTheWindowForTheCurrentActivity()
        Started()
        NewActivity("Cooking", 1, "Minute")
        ' Started 57 seconds ago for a minute: the deadline comes in about three seconds.
        MoveStart(Now.AddSeconds(-57))
        Click(form.UpdateActivityToolStripMenuItem)
        Click(form.ContinueBtn)
        ' The ten-second limit makes a deadline that never fires fail the test instead of hanging
        ' it.
        Dim giveUp As Date = Now.AddSeconds(10)
        Do While Not form.Visible AndAlso Now < giveUp
            Threading.Thread.Sleep(50)
            ' DoEvents lets Timer1 tick while the test waits.
            Application.DoEvents()
        Loop

        Assert.IsTrue(form.Visible)
        Assert.AreEqual("Cooking", form.SubjectTextBox.Text)
        Assert.IsTrue(form.ContinueBtn.Visible)
        Assert.IsFalse(form.Timer1.Enabled)
    End Sub

    <Test>
    Public Sub ReportListsTheActivitiesAndOpensAgainAfterClosing()
        Started()
        NewActivity("First", 0, "Minute")
        NewActivity("Second", 0, "Minute")
        Click(form.ReportToolStripMenuItem)
        Dim report As ReportForm = Application.OpenForms.OfType(Of ReportForm)().Single()
        Dim listed As DataTable = report.DataGridView1.DataSource
        CollectionAssert.AreEquivalent(New String() {"First", "Second"}, listed.Rows.Cast(Of DataRow)().Select(Function(r) r("ActivityTitle")))
        ' The close box hides the report, so FormClosed is never raised.
        Assert.IsFalse(CloseBox(report))
        Assert.IsFalse(report.Visible)
        Assert.IsFalse(ShutDownCancelled(report))

        ' The same instance is shown again, so hiding kept it alive.
        Click(form.ReportToolStripMenuItem)
        Assert.IsTrue(report.Visible)
        Assert.IsFalse(report.IsDisposed)
        ' CloseForm disposes only the main form, so the report is disposed here.
        report.Dispose()
    End Sub

    <Test>
    Public Sub CloseBoxHidesTheWindowToTheTray()
        Started()
        Click(form.NewActivityToolStripMenuItem)

        Assert.IsFalse(CloseBox(form))
        Assert.IsFalse(form.Visible)
        Assert.IsTrue(form.NotifyIcon1.Visible)
        ' A shutdown is not cancelled, so the application can still end.
        Assert.IsFalse(ShutDownCancelled(form))
    End Sub

    <Test>
    Public Sub DeadlineFollowsTheUnitOrIsNone()
        Started()
        ' Expected seconds for two of each unit: 2×60, 2×3,600 and 2×86,400.
        Dim seconds As New Dictionary(Of String, Integer) From {{"Minute", 120}, {"Hour", 7200}, {"Day", 172800}}
        For Each unit As String In seconds.Keys
            NewActivity(unit, 2, unit)
            Assert.IsTrue(form.Timer1.Enabled, unit)
            ' The range allows up to one second to pass between storing the activity and arming
            ' the timer.
            Assert.That(form.Timer1.Interval, NUnit.Framework.Is.InRange((seconds(unit) - 1) * 1000, seconds(unit) * 1000), unit)
        Next

        ' "Week" sets no deadline, so the tip reads Idle even while an activity is current.
        NewActivity("Week", 2, "Week")
        Fire(form.Timer2)
        Assert.AreEqual("Idle", form.NotifyIcon1.Text)

        ' 30 days is past the longest interval: the timer waits as long as it can, then waits again.
        NewActivity("Sabbatical", 30, "Day")
        ' 30 days is 2,592,000,000 ms, which is above Integer.MaxValue (2,147,483,647, about 24.8
        ' days).
        Assert.IsFalse(form.Visible)
        Assert.AreEqual(Integer.MaxValue, form.Timer1.Interval)
        ' An early tick leaves the window hidden and re-arms the timer for the remaining time.
        Fire(form.Timer1)
        Assert.IsFalse(form.Visible)
        Assert.IsTrue(form.Timer1.Enabled)
        Click(form.UpdateActivityToolStripMenuItem)
        Click(form.ContinueBtn)
        Assert.IsFalse(form.Visible)
        Assert.AreEqual(Integer.MaxValue, form.Timer1.Interval)
    End Sub

    <Test>
    Public Sub TrayTipCountsDownInDaysHoursMinutesAndSeconds()
        Started()
        NewActivity("Trip", 2, "Day")
        Fire(form.Timer2)
        ' Two days less the second already elapsed gives 1 day 23:59:59.
        Assert.AreEqual("1 day(s) 23 hour(s) 59 minute(s) 59 seconds(s) ", form.NotifyIcon1.Text)

        ' Started 23.5 hours ago for 2 days: the zero hours still stand after the day.
        MoveStart(Now.AddHours(-23.5))
        ' The start was moved 23.5 hours back, so 24.5 hours remain and the tip shows 1 day 0
        ' hours 29:59.
        Click(form.UpdateActivityToolStripMenuItem)
        Click(form.ContinueBtn)
        Fire(form.Timer2)
        Assert.AreEqual("1 day(s) 0 hour(s) 29 minute(s) 59 seconds(s) ", form.NotifyIcon1.Text)

        NewActivity("Call", 1, "Hour")
        Fire(form.Timer2)
        ' With no days left and zero hours, the hour part is dropped entirely. A zero hour still
        ' shows when a day precedes it.
        Assert.AreEqual("59 minute(s) 59 seconds(s) ", form.NotifyIcon1.Text)
    End Sub
End Class
