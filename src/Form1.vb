Public Class Form1  

    Const intMAX_SUBSCRIPT As Integer = 11
    ''' <summary>
    ''' Upper bound 11 gives twelve elements, 0 to 11, matched by index to strMonths.
    ''' </summary>
    Dim dblRainfall(intMAX_SUBSCRIPT) As Double
    Dim strMonths() As String = _
                                    {"January", _
                                     "February", _
                                     "March", _
                                     "April", _
                                     "May", _
                                     "June", _
                                     "July", _
                                     "August", _
                                     "September", _
                                     "October", _
                                     "November", _
                                     "December"}

    'Event procedure for the input button
    Private Sub btnInputMonthlyRainfall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInputMonthlyRainfall.Click
        GetDisplayRainfallAmounts(dblRainfall, strMonths)
    End Sub

    'Event procedure for calling the statistics methods
    Private Sub btnDisplayStatistics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplayStatistics.Click
        ' The array starts as all zeros, so before any input the total and average are 0 and
        ' January shows as both minimum and maximum.
        DisplayTotalRainfall(dblRainfall)
        DisplayAverageRainfall(dblRainfall)
        DisplayMaximumRainfall(dblRainfall, strMonths)
        DisplayMinimumRainfall(dblRainfall, strMonths)
    End Sub

    'Event procedure for clearing the screen
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'Clear all controls
        lstMonthlyRainfall.Items.Clear()
        ' Only the display is cleared; dblRainfall keeps the last values entered until new input
        ' overwrites them.
        lblTotalAnnualRainfall.Text = String.Empty
        lblAverageMonthlyRainfall.Text = String.Empty
        lblMinimumMonthlyRainfall.Text = String.Empty
        lblMaximumMonthlyRainfall.Text = String.Empty

        'Set focus to button
        btnInputMonthlyRainfall.Focus()
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the passed array in place, one prompt per element; strMonths must have at least as
    ''' many entries as dblRainfall.
    ''' </summary>
    Public Sub GetDisplayRainfallAmounts(ByRef dblRainfall() As Double, ByVal strMonths() As String)
        'Method to obtain the average rainfall and display them in a list box

        'Declare variables
        Dim intIndex As Integer = 0

        'Clear the list box
        lstMonthlyRainfall.Items.Clear()
        ' The two header rows put each month's list entry two positions after its array index.
        lstMonthlyRainfall.Items.Add("Monthly Rainfall Input")
        lstMonthlyRainfall.Items.Add("----------------------------------")


        'Loop
        Do Until intIndex >= dblRainfall.Length
            ' When CDbl rejects the text, the exception skips the index increment, so the same
            ' month is asked for again until a number is given.
            Try
                'Get the rainfall amounts
                dblRainfall(intIndex) = CDbl(InputBox("Enter the rainfall amount", _
                "Rainfall for " & strMonths(intIndex)))

                'Display the rainfall amounts
                lstMonthlyRainfall.Items.Add("Rainfall for " & strMonths(intIndex) & " " & dblRainfall(intIndex).ToString)

                intIndex = intIndex + 1
            Catch ex As Exception
                'Tell the user to enter what was asked for
                MessageBox.Show("Enter a real number value.", "Invalid Input")
                
            End Try
        Loop

    End Sub

    Public Sub DisplayTotalRainfall(ByVal dblRainfall() As Double)
        'Method to total the rainfall

        'Declare variables
        Dim dblTotalRainfall As Double = 0
        Dim intIndex As Integer = 0

        'Loop that totals the rainfall
        Do Until intIndex >= dblRainfall.Length
            dblTotalRainfall = dblTotalRainfall + dblRainfall(intIndex)

            intIndex = intIndex + 1
        Loop

        'Update the total annual rainfall
        lblTotalAnnualRainfall.Text = "The total annual rainfall was " & dblTotalRainfall.ToString

    End Sub

    ''' <summary>
    ''' Divides by the element count, for example a total of 36 over 12 months shows 3.00.
    ''' </summary>
    Public Sub DisplayAverageRainfall(ByVal dblRainfall() As Double)
        'Method to average the rainfall

        'Declare variables
        Dim intIndex As Integer = 0
        Dim dblTotalRainfall As Double = 0
        Dim dblAverageRainfall As Double

        'Loop that totals the rainfall
        Do Until intIndex >= dblRainfall.Length
            dblTotalRainfall = dblTotalRainfall + dblRainfall(intIndex)

            intIndex = intIndex + 1
        Loop

        'Calculate the average rainfall
        dblAverageRainfall = dblTotalRainfall / dblRainfall.Length


        'Display the average rainfall amount
        lblAverageMonthlyRainfall.Text = "The average monthly rainfall was " & dblAverageRainfall.ToString("n2")

    End Sub

    Public Sub DisplayMinimumRainfall(ByVal dblRainfall() As Double, ByVal strMonths() As String)
        'Method to find the minimum rainfall amount

        'Declare variables
        Dim dblMinimumRainfall As Double = dblRainfall(0)
        Dim intIndex As Integer 
        ' Seeding with the first month lets the loop start at index 1.
        Dim strMonth As String = strMonths(0)

        'Loop to find the minimum rainfall amount and store it into a variable
        For intIndex = 1 To dblRainfall.Count - 1
            ' The strict comparison keeps the earliest month when two months tie for the minimum.
            If dblRainfall(intIndex) < dblMinimumRainfall Then
                dblMinimumRainfall = dblRainfall(intIndex)
                strMonth = strMonths(intIndex)

            End If
        Next

        'Display the minimum rainfall amount and tell which month it is for
        lblMinimumMonthlyRainfall.Text = " The minimum monthly rainfall was " & dblMinimumRainfall.ToString & _
                                                          " ( " & strMonth & " )"

    End Sub

    Public Sub DisplayMaximumRainfall(ByVal dblRainfall() As Double, ByVal strMonths() As String)
        'Method to find the maximum rainfall amount

        'Declare variables
        Dim dblMaximumRainfall As Double = dblRainfall(0)
        Dim intIndex As Integer
        Dim strMonth As String = strMonths(0)

        'Loop to find the maximum rainfall amount and store it into a variable
        For intIndex = 1 To dblRainfall.Count - 1
            ' The strict comparison keeps the earliest month when two months tie for the maximum.
            If dblRainfall(intIndex) > dblMaximumRainfall Then
                dblMaximumRainfall = dblRainfall(intIndex)
                strMonth = strMonths(intIndex)

            End If
        Next

        'Display the maximum rainfall amount and tell which month it is for
        lblMaximumMonthlyRainfall.Text = " The maximum monthly rainfall was " & dblMaximumRainfall.ToString & _
                                                          " ( " & strMonth & " )"

    End Sub

End Class
