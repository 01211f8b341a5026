''' <summary>
''' Takes a birth date typed by the user and, if it is a valid date, shows the zodiac sign for that
''' month and day; otherwise it shows an error box. The click handler checks and converts the text,
''' then passes the DateTime to getSign. getSign picks the sign from the month and a cutoff day for
''' that month. The year and time of day do not affect the result.
''' </summary>
Public Class frmMain


    Private Sub btnFindSign_Click(sender As Object, e As EventArgs) Handles btnFindSign.Click
        Dim bDay As String = txtBirthDay.Text
        Dim d As DateTime
        ' IsDate checks first so that the implicit String-to-DateTime conversion on the next line
        ' does not fail on bad input.
        If (IsDate(bDay)) Then
            d = bDay
            txtSign.Text = getSign(d)
        Else
            MessageBox.Show("Please Enter a Valid Date", "Invalid Date")
        End If
    End Sub

    Public Function getSign(ByVal inDate As DateTime) As String
        Dim inMonth As Integer = Month(inDate)
        Dim inDay As Integer = Day(inDate)
        ' Each month has one cutoff day. A day below it gets the sign carried over from the
        ' previous month, and a day on or after it gets the new sign. For example, March 20 gives
        ' 20 < 21, so Pisces, while March 21 gives Aries.
        Select Case inMonth
            Case 1
                If inDay < 20 Then
                    getSign = "Capricorn"
                Else
                    getSign = "Aquarius"
                End If
            Case 2
                If inDay < 19 Then
                    getSign = "Aquarius"
                Else
                    getSign = "Pisces"
                End If
            Case 3
                If inDay < 21 Then
                    getSign = "Pisces"
                Else
                    getSign = "Aries"
                End If
            Case 4
                If inDay < 20 Then
                    getSign = "Aries"
                Else
                    getSign = "Taurus"
                End If
            Case 5
                If inDay < 21 Then
                    getSign = "Taurus"
                Else
                    getSign = "Gemini"
                End If
            Case 6
                If inDay < 21 Then
                    getSign = "Gemini"
                Else
                    getSign = "Cancer"
                End If

            Case 7
                If inDay < 23 Then
                    getSign = "Cancer"
                Else
                    getSign = "Leo"
                End If
            Case 8
                If inDay < 23 Then
                    getSign = "Leo"
                Else
                    getSign = "Virgo"
                End If
            Case 9
                If inDay < 23 Then
                    getSign = "Virgo"
                Else
                    getSign = "Libra"
                End If
            Case 10
                If inDay < 23 Then
                    getSign = "Libra"
                Else
                    getSign = "Scorpio"
                End If
            Case 11
                If inDay < 22 Then
                    getSign = "Scorpio"
                Else
                    getSign = "Sagittarius"
                End If
            Case 12
                If inDay < 22 Then
                    getSign = "Sagittarius"
                Else
                    ' From December 22 the sign wraps to Capricorn, which January keeps through
                    ' the 19th.
                    getSign = "Capricorn"
                End If
            Case Else
                getSign = "Invalid Month"
        End Select
    End Function

End Class
