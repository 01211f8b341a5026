''' <summary>
''' Tests frmMain by setting its controls' text and calling its methods, then reading the results
''' back. FindSign types a birthday, clicks the button, and returns the sign text. A timer closes
''' any other form the click opens, such as a message box, and records that form's caption. The
''' threshold test calls getSign directly on the day before and the day of each sign change. The
''' last test starts the built program and expects it to keep running.
''' </summary>
Public Class FrmMainTests

    Public Sub New()
        ' The form reads dates in the current culture; the tests type month/day/year.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
    End Sub

    Private Shared Function FindSign(birthDay As String, ByRef messageCaption As String) As String
        Dim caption As String = Nothing
        ' Every 200 ms, the tick closes the first open form other than the main form and captures
        ' its caption.
        Using form As New frmMain(), closer As New Timer() With {.Interval = 200}
            AddHandler closer.Tick,
                Sub()
                    For Each open As Form In Application.OpenForms
                        If open IsNot form Then
                            caption = open.Text
                            open.Close()
                            Exit For
                        End If
                    Next
                End Sub
            form.Show()
            form.Controls("txtBirthDay").Text = birthDay
            ' The timer starts before the click because a modal window would block PerformClick
            ' until it closes; the tick still runs inside that window's message loop.
            closer.Start()
            CType(form.Controls("btnFindSign"), Button).PerformClick()
            ' Stopping the timer keeps later ticks from closing unrelated forms.
            closer.Stop()
            messageCaption = caption
            Return form.Controls("txtSign").Text
        End Using
    End Function

    <Fact>
    Public Sub FindZodiacSignShowsTheSignOfTheTypedBirthday()
        Dim caption As String = Nothing
        Assert.Equal("Aquarius", FindSign("01/20/2000", caption))
        ' A null caption means no other form opened.
        Assert.Null(caption)
    End Sub

    <Fact>
    Public Sub ImpossibleDateShowsInvalidDateAndLeavesTheSign()
        Dim caption As String = Nothing
        Assert.Equal("", FindSign("02/30/2000", caption))
        Assert.Equal("Invalid Date", caption)
    End Sub

    <Fact>
    Public Sub EachThresholdIsTheFirstDayOfTheLaterSign()
        Dim thresholds = {
            (1, 20, "Capricorn", "Aquarius"), (2, 19, "Aquarius", "Pisces"), (3, 21, "Pisces", "Aries"),
            (4, 20, "Aries", "Taurus"), (5, 21, "Taurus", "Gemini"), (6, 21, "Gemini", "Cancer"),
            (7, 23, "Cancer", "Leo"), (8, 23, "Leo", "Virgo"), (9, 23, "Virgo", "Libra"),
            (10, 23, "Libra", "Scorpio"), (11, 22, "Scorpio", "Sagittarius"), (12, 22, "Sagittarius", "Capricorn")}
        Using form As New frmMain()
            For Each t In thresholds
                ' For (1, 20, …), January 19 must give Capricorn and January 20 must give
                ' Aquarius.
                Assert.Equal(t.Item3, form.getSign(New Date(2000, t.Item1, t.Item2 - 1)))
                Assert.Equal(t.Item4, form.getSign(New Date(2000, t.Item1, t.Item2)))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub StartOpensTheMainFormAndStaysUp()
        Using program = Process.Start("mono", """" & GetType(frmMain).Assembly.Location & """")
            ' Still running after 5 seconds counts as a pass, and the program is then killed so it
            ' does not linger.
            Dim exited = program.WaitForExit(5000)
            If Not exited Then program.Kill()
            Assert.False(exited)
        End Using
    End Sub

End Class
