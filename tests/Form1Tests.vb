<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests drive Form1 through its buttons and answer its modal boxes from timers that look in
''' Application.OpenForms, so the assembly attribute runs the tests one after another and only one
''' test's windows are open at a time.
''' </summary>
Public Class Form1Tests

    ' Answers each modal box that Form1 opens: an input box gets the next answer and its OK,
    ' a message box is closed; the title of each box is kept in order.
    Private Function AnswerBoxes(ByVal answers As Queue(Of String)) As List(Of String)
        Dim titles As New List(Of String)
        ' A Windows Forms timer ticks on the UI thread, so its ticks still fire inside the message
        ' loop of a modal box that is blocking a PerformClick call.
        Dim tmrAnswer As New Timer With {.Interval = 50}
        AddHandler tmrAnswer.Tick, Sub()
                                       For Each frmBox As Form In Application.OpenForms
                                           ' Only a modal, visible form is treated as the box to
                                           ' answer, and Exit For handles one box per tick.
                                           If frmBox.Modal AndAlso frmBox.Visible Then
                                               titles.Add(frmBox.Text)
                                               Dim txtAnswer As TextBox = frmBox.Controls.OfType(Of TextBox).FirstOrDefault()
                                               ' A box with no TextBox is taken to be a message
                                               ' box.
                                               If txtAnswer Is Nothing Then
                                                   frmBox.Close()
                                               Else
                                                   txtAnswer.Text = answers.Dequeue()
                                                   ' The timer stops once the last answer is taken, so
                                                   ' no box opened after that point is answered.
                                                   tmrAnswer.Enabled = answers.Count > 0
                                                   CType(frmBox.AcceptButton, Button).PerformClick()
                                               End If
                                               Exit For
                                           End If
                                       Next
                                   End Sub
        ' The timer has to run before the button is clicked, because PerformClick returns only
        ' after every box is closed.
        tmrAnswer.Start()
        ' The list is filled by later ticks, so callers read it after their clicks return.
        Return titles
    End Function

    Private Function ShownForm1() As Form1
        Dim frmMain As New Form1
        ' Show is not modal, so the test goes on and can click the form's buttons.
        frmMain.Show()
        Return frmMain
    End Function

    <Fact>
    Public Sub StartOpensForm1AsMainWindowAndEndsWhenItCloses()
        Dim frmOpen As Form = Nothing
        Dim tmrClose As New Timer With {.Interval = 200}
        AddHandler tmrClose.Tick, Sub()
                                      tmrClose.Stop()
                                      ' The form opened last is taken to be the main window, and
                                      ' closing it ends the loop started by the entry point.
                                      frmOpen = Application.OpenForms(Application.OpenForms.Count - 1)
                                      frmOpen.Close()
                                  End Sub
        tmrClose.Start()
        ' The entry point runs the application loop until its form closes, and it gets an empty
        ' argument array.
        GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        Assert.IsType(Of Form1)(frmOpen)
        Assert.Equal("Rainfall Statistics", frmOpen.Text)
    End Sub

    <Fact>
    Public Sub InputAsksEachMonthAgainAfterAWrongAnswerAndListsItInOrder()
        Dim frmMain As Form1 = ShownForm1()
        ' The empty answer fails for January and "2" then succeeds; "abc" fails for February and
        ' "1.5" succeeds; "3" to "12" fill March to December.
        Dim answers As New Queue(Of String)({"", "2", "abc", "1.5", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Dim titles As List(Of String) = AnswerBoxes(answers)
        frmMain.btnInputMonthlyRainfall.PerformClick()

        Assert.Equal({"Rainfall for January", "Invalid Input", "Rainfall for January", _
                      "Rainfall for February", "Invalid Input", "Rainfall for February"}, titles.Take(6))
        ' There are twelve month prompts, plus two retried prompts, plus two Invalid Input boxes.
        Assert.Equal(12 + 4, titles.Count)
        Dim items = frmMain.lstMonthlyRainfall.Items.Cast(Of String).ToList()
        Assert.Equal(14, items.Count)
        Assert.Equal("Monthly Rainfall Input", items(0))
        ' The months start at index 2, after the header at index 0; index 1 is not checked.
        Assert.Equal("Rainfall for January 2", items(2))
        Assert.Equal("Rainfall for February 1.5", items(3))
        Assert.Equal("Rainfall for December 12", items(13))
        frmMain.Close()
    End Sub

    <Fact>
    Public Sub DisplayShowsTotalAverageLowestAndHighestMonth()
        Dim frmMain As Form1 = ShownForm1()
        ' May and October tie for the highest amount; the earlier month is the one shown.
        AnswerBoxes(New Queue(Of String)({"4", "3", "5", "2", "9", "6", "0.5", "3", "4", "9", "1", "3"}))
        frmMain.btnInputMonthlyRainfall.PerformClick()
        frmMain.btnDisplayStatistics.PerformClick()

        ' The sum of the twelve answers is 49.5, and 49.5 / 12 = 4.125, which is shown as 4.13;
        ' the 0.5 is the seventh answer, which is July.
        Assert.Equal("The total annual rainfall was 49.5", frmMain.lblTotalAnnualRainfall.Text)
        Assert.Equal("The average monthly rainfall was 4.13", frmMain.lblAverageMonthlyRainfall.Text)
        Assert.Equal(" The minimum monthly rainfall was 0.5 ( July )", frmMain.lblMinimumMonthlyRainfall.Text)
        Assert.Equal(" The maximum monthly rainfall was 9 ( May )", frmMain.lblMaximumMonthlyRainfall.Text)
        frmMain.Close()
    End Sub

    <Fact>
    Public Sub ClearEmptiesListAndLabels()
        Dim frmMain As Form1 = ShownForm1()
        ' With the header added directly, the list is not empty and no input boxes have to be
        ' answered.
        frmMain.lstMonthlyRainfall.Items.Add("Monthly Rainfall Input")
        frmMain.btnDisplayStatistics.PerformClick()
        frmMain.btnClear.PerformClick()

        Assert.Empty(frmMain.lstMonthlyRainfall.Items)
        ' Joining all four label texts lets one assertion show that every label is empty.
        Assert.Equal("", frmMain.lblTotalAnnualRainfall.Text & frmMain.lblAverageMonthlyRainfall.Text & _
                     frmMain.lblMinimumMonthlyRainfall.Text & frmMain.lblMaximumMonthlyRainfall.Text)
        frmMain.Close()
    End Sub

    <Fact>
    Public Sub ExitClosesTheForm()
        Dim frmMain As Form1 = ShownForm1()
        frmMain.btnExit.PerformClick()
        ' Closing a form shown without a modal loop disposes it, so IsDisposed shows that Close
        ' ran.
        Assert.True(frmMain.IsDisposed)
    End Sub

End Class
