''' <summary>
''' Checks the exposure total and elapsed-time labels that ButtonExpTime fills from the current
''' tab's rows. Totals clears the tab, then adds and fills one row for each array it is given,
''' clicks the button and returns the exposure total text.
''' </summary>
Public Class TotalsTests

    Private Function Totals(ByVal f As Form, ByVal camera As Integer, ByVal ParamArray rows()() As String) As String
        Dim g = Grid(f, camera)
        Click(f, "ButtonClear")
        For Each r In rows
            Click(f, "ButtonAddRow")
            ' RowCount - 2 is the row just added, which sits above the new row.
            SetRow(g, g.RowCount - 2, r)
        Next
        Click(f, "ButtonExpTime")
        Return Find(Of Label)(f, "LabelExpTime").Text
    End Function

    ''' <summary>Canon tabs count quoted seconds; the other tabs sum decimal seconds.</summary>
    <Fact>
    Public Sub TotalsOfCanonAndCcdTabs()
        Dim f = StartForm()
        For Each camera In {0, 3, 5}
            ' On Canon tabs only the quoted 30 counts: 30 x 10 = 300, while 1/250 adds nothing.
            Assert.Equal("300 seconds, h:m:s (0:05:00)", Totals(f, camera, {"0", "5", "1/250", "20"}, {"0", "5", "30""", "10"}))
        Next
        ' 0.5 x 3 + 60 x 2 = 121.5, which is shown as 122.
        Assert.Equal("122 seconds, h:m:s (0:02:02)", Totals(f, 4, {"0", "0", "0.5", "3"}, {"0", "0", "60", "2"}))
        Assert.Equal("3725 seconds, h:m:s (1:02:05)", Totals(f, 7, {"0", "0", "3725", "1"}))
        f.Close()
    End Sub

    ''' <summary>Elapsed time adds each row's delay and interval to its exposure, per frame.</summary>
    <Fact>
    Public Sub ElapsedTimeCountsEveryRowOnEveryTab()
        Dim f = StartForm()
        For camera = 0 To 7
            Dim unit As String = If(camera = 0 OrElse camera = 3 OrElse camera = 5, """", "")
            ' The exposure total is 30 x 10 + 60 x 5 = 600. The elapsed time adds delay and
            ' interval to each frame: (1+2+30) x 10 + (2+3+60) x 5 = 330 + 325 = 655.
            Assert.Equal("600 seconds, h:m:s (0:10:00)", Totals(f, camera, {"1", "2", "30" & unit, "10"}, {"2", "3", "60" & unit, "5"}))
            Assert.Equal("655 seconds, h:m:s (0:10:55)", Find(Of Label)(f, "LabelElapsedTime").Text)
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub NonNumericFrameCountShowsTheConversionMessage()
        Dim f = StartForm()
        ' A non-numeric frame count puts a message naming the value in the label instead of a
        ' total.
        Dim text As String = Totals(f, 1, {"0", "0", "30", "ten"})
        Assert.DoesNotContain("seconds", text)
        Assert.Contains("ten", text)
        f.Close()
    End Sub

End Class
