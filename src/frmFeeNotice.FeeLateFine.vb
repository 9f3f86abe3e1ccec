' Works out a late fine for the fee notice form from the date in dtpDated and the month chosen in
' cboMonth. It counts a number of months, multiplies that count by the rate in LateFineRs, and
' stores the amount in one fee head field. That field is chosen by LateFineHead. The method reads
' LateFineDays, VarMonth, LateFineRs and LateFineHead and overwrites Var1, Var2 and Var3, so those
' four values must be set before it is called.
Imports System.Drawing.Printing
Partial Public Class frmFeeNotice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Var1 holds the month count throughout, kept as text and re-read with Val at each step. It is
    ''' seeded from VarMonth, reduced by how far the selected month lies past the date's month, and
    ''' then priced into Var2.
    ''' </summary>
    Private Sub FeeLateFine()
        ' Var1 takes the first two characters of the date text and Var3 takes the three starting
        ' at position 4. Var3 is compared with three-letter month abbreviations, so the displayed
        ' date must carry such a month at that position or none of the branches below match.
        Var1 = Mid(dtpDated.Text, 1, 2)
        Var3 = Mid(dtpDated.Text, 4, 3)
        ' A day past LateFineDays counts VarMonth in full. For example, with a day of 20,
        ' LateFineDays 15 and VarMonth 5, Var1 becomes 5. Val gives 0 for a day text that does not
        ' start with digits, which always falls to the Else branch.
        If Val(Var1) > Val(LateFineDays) Then
            Var1 = VarMonth
        Else
            ' A day on or before LateFineDays counts one month less, so day 10 with the same
            ' values gives 4.
            Var1 = Val(VarMonth) - 1
        End If
        '---------------------------------------------------------------------------------------------------------------- FND Feb
        If Var3 = "Feb" And cboMonth.Text = "Mar" Then
            Var1 = Val(Var1) - 1
            '---------------------------------------------------------------------------------------------------------- FND Jan
        ElseIf Var3 = "Jan" And cboMonth.Text = "Feb" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Jan" And cboMonth.Text = "Mar" Then
            Var1 = Val(Var1) - 2
            '---------------------------------------------------------------------------------------------------------- PND Dec
        ElseIf Var3 = "Dec" And cboMonth.Text = "Jan" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Dec" And cboMonth.Text = "Feb" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "Dec" And cboMonth.Text = "Mar" Then
            Var1 = Val(Var1) - 3
            '---------------------------------------------------------------------------------------------------------- PND Nov
        ElseIf Var3 = "Nov" And cboMonth.Text = "Dec" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Nov" And cboMonth.Text = "Jan" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "Nov" And cboMonth.Text = "Feb" Then
            Var1 = Val(Var1) - 3
        ElseIf Var3 = "Nov" And cboMonth.Text = "Mar" Then
            Var1 = Val(Var1) - 4
            '---------------------------------------------------------------------------------------------------------- PND Oct
        ElseIf Var3 = "Oct" And cboMonth.Text = "Nov" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Oct" And cboMonth.Text = "Dec" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "Oct" And cboMonth.Text = "Jan" Then
            Var1 = Val(Var1) - 3
        ElseIf Var3 = "Oct" And cboMonth.Text = "Feb" Then
            Var1 = Val(Var1) - 4
        ElseIf Var3 = "Oct" And cboMonth.Text = "Mar" Then
            Var1 = Val(Var1) - 5
            '--------------------------------------------------------------------------------------------------------------- FEE -> NEXT SEPTEMBER
        ElseIf Var3 = "Sep" And cboMonth.Text = "Oct" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Sep" And cboMonth.Text = "Nov" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "Sep" And cboMonth.Text = "Dec" Then
            Var1 = Val(Var1) - 3
        ElseIf Var3 = "Sep" And cboMonth.Text = "Jan" Then
            Var1 = Val(Var1) - 4
        ElseIf Var3 = "Sep" And cboMonth.Text = "Feb" Then
            Var1 = Val(Var1) - 5
        ElseIf Var3 = "Sep" And cboMonth.Text = "Mar" Then
            Var1 = Val(Var1) - 6
            '--------------------------------------------------------------------------------------------------------------- FEE -> NEXT AUGUST
        ElseIf Var3 = "Aug" And cboMonth.Text = "Sep" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Aug" And cboMonth.Text = "Oct" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "Aug" And cboMonth.Text = "Nov" Then
            Var1 = Val(Var1) - 3
        ElseIf Var3 = "Aug" And cboMonth.Text = "Dec" Then
            Var1 = Val(Var1) - 4
        ElseIf Var3 = "Aug" And cboMonth.Text = "Jan" Then
            Var1 = Val(Var1) - 5
        ElseIf Var3 = "Aug" And cboMonth.Text = "Feb" Then
            Var1 = Val(Var1) - 6
        ElseIf Var3 = "Aug" And cboMonth.Text = "Mar" Then
            Var1 = Val(Var1) - 7
            '--------------------------------------------------------------------------------------------------------------- FEE -> NEXT JULY
        ElseIf Var3 = "Jul" And cboMonth.Text = "Aug" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Jul" And cboMonth.Text = "Sep" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "Jul" And cboMonth.Text = "Oct" Then
            Var1 = Val(Var1) - 3
        ElseIf Var3 = "Jul" And cboMonth.Text = "Nov" Then
            Var1 = Val(Var1) - 4
        ElseIf Var3 = "Jul" And cboMonth.Text = "Dec" Then
            Var1 = Val(Var1) - 5
        ElseIf Var3 = "Jul" And cboMonth.Text = "Jan" Then
            Var1 = Val(Var1) - 6
        ElseIf Var3 = "Jul" And cboMonth.Text = "Feb" Then
            Var1 = Val(Var1) - 7
        ElseIf Var3 = "Jul" And cboMonth.Text = "Mar" Then
            Var1 = Val(Var1) - 8
            '--------------------------------------------------------------------------------------------------------------- FEE -> NEXT JUNE
        ElseIf Var3 = "Jun" And cboMonth.Text = "Jul" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Jun" And cboMonth.Text = "Aug" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "Jun" And cboMonth.Text = "Sep" Then
            Var1 = Val(Var1) - 3
        ElseIf Var3 = "Jun" And cboMonth.Text = "Oct" Then
            Var1 = Val(Var1) - 4
        ElseIf Var3 = "Jun" And cboMonth.Text = "Nov" Then
            Var1 = Val(Var1) - 5
        ElseIf Var3 = "Jun" And cboMonth.Text = "Dec" Then
            Var1 = Val(Var1) - 6
        ElseIf Var3 = "Jun" And cboMonth.Text = "Jan" Then
            Var1 = Val(Var1) - 7
        ElseIf Var3 = "Jun" And cboMonth.Text = "Feb" Then
            Var1 = Val(Var1) - 8
        ElseIf Var3 = "Jun" And cboMonth.Text = "Mar" Then
            Var1 = Val(Var1) - 9
            '--------------------------------------------------------------------------------------------------------------- FEE -> NEXT MAY
        ElseIf Var3 = "May" And cboMonth.Text = "Jun" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "May" And cboMonth.Text = "Jul" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "May" And cboMonth.Text = "Aug" Then
            Var1 = Val(Var1) - 3
        ElseIf Var3 = "May" And cboMonth.Text = "Sep" Then
            Var1 = Val(Var1) - 4
        ElseIf Var3 = "May" And cboMonth.Text = "Oct" Then
            Var1 = Val(Var1) - 5
        ElseIf Var3 = "May" And cboMonth.Text = "Nov" Then
            Var1 = Val(Var1) - 6
        ElseIf Var3 = "May" And cboMonth.Text = "Dec" Then
            Var1 = Val(Var1) - 7
        ElseIf Var3 = "May" And cboMonth.Text = "Jan" Then
            Var1 = Val(Var1) - 8
        ElseIf Var3 = "May" And cboMonth.Text = "Feb" Then
            Var1 = Val(Var1) - 9
        ElseIf Var3 = "May" And cboMonth.Text = "Mar" Then
            Var1 = Val(Var1) - 10
            '--------------------------------------------------------------------------------------------------------------- FEE -> NEXT APRIL
        ElseIf Var3 = "Apr" And cboMonth.Text = "May" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Apr" And cboMonth.Text = "Jun" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "Apr" And cboMonth.Text = "Jul" Then
            Var1 = Val(Var1) - 3
        ElseIf Var3 = "Apr" And cboMonth.Text = "Aug" Then
            Var1 = Val(Var1) - 4
        ElseIf Var3 = "Apr" And cboMonth.Text = "Sep" Then
            Var1 = Val(Var1) - 5
        ElseIf Var3 = "Apr" And cboMonth.Text = "Oct" Then
            Var1 = Val(Var1) - 6
        ElseIf Var3 = "Apr" And cboMonth.Text = "Nov" Then
            Var1 = Val(Var1) - 7
        ElseIf Var3 = "Apr" And cboMonth.Text = "Dec" Then
            Var1 = Val(Var1) - 8
        ElseIf Var3 = "Apr" And cboMonth.Text = "Jan" Then
            Var1 = Val(Var1) - 9
        ElseIf Var3 = "Apr" And cboMonth.Text = "Feb" Then
            Var1 = Val(Var1) - 10
        ElseIf Var3 = "Apr" And cboMonth.Text = "Mar" Then
            Var1 = Val(Var1) - 11
        End If
        '---------------------------------------------------------------------------------------------------------- END FEE
        '------------------------------------------------------------------------------- FEE ADVANCE OR NOT
        If Val(Var1) = "-1" Or Val(Var1) = "-2" Then Var1 = "0"
        ' The fine is the month count times the rate. For example, 2 months at a LateFineRs of 10
        ' gives 20.
        Var2 = Val(Var1) * Val(LateFineRs)
        ' The amount goes into just one of FHead05 through FHead15, matched by exact text. Any
        ' other LateFineHead value leaves every FHead field untouched, and the amount remains only
        ' in Var2.
        If LateFineHead = "Head05" Then
            FHead05 = Var2
        ElseIf LateFineHead = "Head06" Then
            FHead06 = Var2
        ElseIf LateFineHead = "Head07" Then
            FHead07 = Var2
        ElseIf LateFineHead = "Head08" Then
            FHead08 = Var2
        ElseIf LateFineHead = "Head09" Then
            FHead09 = Var2
        ElseIf LateFineHead = "Head10" Then
            FHead10 = Var2
        ElseIf LateFineHead = "Head11" Then
            FHead11 = Var2
        ElseIf LateFineHead = "Head12" Then
            FHead12 = Var2
        ElseIf LateFineHead = "Head13" Then
            FHead13 = Var2
        ElseIf LateFineHead = "Head14" Then
            FHead14 = Var2
        ElseIf LateFineHead = "Head15" Then
            FHead15 = Var2
        End If
    End Sub

End Class
