' Report class that turns whole numbers into English words and keeps the latest values of several
' summary labels in Double fields. NumberToWords works recursively: it splits off millions,
' thousands and hundreds, spells each group by calling itself, and spells the part below 100 from
' two lookup tables. Each SummaryCalculated handler copies its summary value into one matching
' field, so each field holds the last value copied into it.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Partial Public Class POS_Sale_Report
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' The # type character makes each of these a Double, and each one is written by one summary
    ''' handler below.
    ''' </summary>
    Dim Taxable#, ItemRate#, Discount#, CGST#, SGST#, IGST#, CESS#, Total#

    ''' <summary>
    ''' Example: 1,234,567 gives One Million Two Hundred and Thirty-Four Thousand Five Hundred and
    ''' Sixty-Seven, where the recursive call for the thousands group spells 234.
    ''' </summary>
    Public Function NumberToWords(ByVal number As Integer) As String
        If number = 0 Then
            Return "Zero"
        End If

        ' Negative input is spelled as Minus followed by the words for its absolute value.
        If number < 0 Then
            Return "Minus " & NumberToWords(Math.Abs(number))
        End If

        Dim words As String = ""

        If (number \ 1000000) > 0 Then
            words += NumberToWords(number \ 1000000) & " Million "
            number = number Mod 1000000
        End If

        If (number \ 1000) > 0 Then
            words += NumberToWords(number \ 1000) & " Thousand "
            number = number Mod 1000
        End If

        If (number \ 100) > 0 Then
            words += NumberToWords(number \ 100) & " Hundred "
            number = number Mod 100
        End If

        ' The word and is added only when a larger group was already written, so 5 gives Five but
        ' 105 gives One Hundred and Five.
        If number > 0 Then
            If words <> "" Then
                words += "and "
            End If

            Dim unitsMap As String() = New String(19) {}

            unitsMap(0) = "Zero"
            unitsMap(1) = "One"
            unitsMap(2) = "Two"
            unitsMap(3) = "Three"
            unitsMap(4) = "Four"
            unitsMap(5) = "Five"
            unitsMap(6) = "Six"
            unitsMap(7) = "Seven"
            unitsMap(8) = "Eight"
            unitsMap(9) = "Nine"
            unitsMap(10) = "Ten"
            unitsMap(11) = "Eleven"
            unitsMap(12) = "Twelve"
            unitsMap(13) = "Thirteen"
            unitsMap(14) = "Fourteen"
            unitsMap(15) = "Fifteen"
            unitsMap(16) = "Sixteen"
            unitsMap(17) = "Seventeen"
            unitsMap(18) = "Eighteen"
            unitsMap(19) = "Nineteen"

            Dim tensMap As String() = New String(9) {}

            tensMap(0) = "zero"
            tensMap(1) = "Ten"
            tensMap(2) = "Twenty"
            tensMap(3) = "Thirty"
            tensMap(4) = "Forty"
            tensMap(5) = "Fifty"
            tensMap(6) = "Sixty"
            tensMap(7) = "Seventy"
            tensMap(8) = "Eighty"
            tensMap(9) = "Ninety"

            ' Values below 20 come straight from unitsMap; larger values join the tens word and a
            ' hyphenated unit, so 40 gives Forty and 47 gives Forty-Seven.
            If number < 20 Then
                words += unitsMap(number)
            Else
                words += tensMap(number \ 10)

                If (number Mod 10) > 0 Then
                    words += "-" & unitsMap(number Mod 10)
                End If
            End If
        End If

        Return words
    End Function

    Private Sub XrLabel57_BeforePrint(sender As Object, e As PrintEventArgs) Handles XrLabel57.BeforePrint
    End Sub

    Private Sub XrChart1_PrintOnPage(sender As Object, e As PrintOnPageEventArgs)

    End Sub

    ''' <summary>
    ''' e.Value is converted to Double on assignment, and the other handlers below follow the same
    ''' pattern for their own field.
    ''' </summary>
    Private Sub XrLabel18_SummaryCalculated(sender As Object, e As TextFormatEventArgs)
        Taxable = e.Value
    End Sub

    Private Sub XrLabel16_SummaryCalculated(sender As Object, e As TextFormatEventArgs)
        Discount = e.Value
    End Sub

    Private Sub XrLabel14_SummaryCalculated(sender As Object, e As TextFormatEventArgs)
        ItemRate = e.Value
    End Sub

    Private Sub XrLabel22_SummaryCalculated(sender As Object, e As TextFormatEventArgs)
        CGST = e.Value
    End Sub

    Private Sub XrLabel27_SummaryCalculated(sender As Object, e As TextFormatEventArgs)
        SGST = e.Value
    End Sub

    Private Sub XrLabel24_SummaryCalculated(sender As Object, e As TextFormatEventArgs)
        IGST = e.Value
    End Sub

    Private Sub XrLabel20_SummaryCalculated(sender As Object, e As TextFormatEventArgs)
        CESS = e.Value
    End Sub

    Private Sub XrLabel33_SummaryCalculated(sender As Object, e As TextFormatEventArgs)
        Total = e.Value
    End Sub

    Private Sub XrLabel31_PrintOnPage(sender As Object, e As PrintOnPageEventArgs)

    End Sub

    Private Sub POS_Sale_Report_BeforePrint(sender As Object, e As PrintEventArgs) Handles Me.BeforePrint
    End Sub


End Class
