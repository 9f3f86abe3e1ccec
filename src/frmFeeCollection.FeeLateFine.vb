' Works out a late fine for the fee being collected on the form and writes it into one fee-head
' text box. The day and month are read from the date picker's text, and the month count comes from
' varMonth. The count is cut back by how far the cboM2 month lies ahead of the payment month, then
' multiplied by LateFineRs. varMonth, LateFineDays, LateFineRs and LateFineHead are declared
' outside this method and must be set before it runs. Var1, Var2 and Var3 are shared scratch
' values that the method overwrites, and Option Strict Off lets them switch between text and
' numbers.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Class frmFeeCollection
    Inherits System.Windows.Forms.Form
#Region "Module Level Procedure"
    ''' <summary>
    ''' Result: the month count goes into Var1, the fine amount into Var2, and the fine is written
    ''' into the text box chosen by LateFineHead.
    ''' </summary>
    Private Sub FeeLateFine()
        ' This takes the first two characters as the day of the month, so the date text must start
        ' with a two-digit day.
        Var1 = Mid(dtpDated.Text, 1, 2)
        ' Characters 4 to 6 are taken as a three-letter month name such as "Jun", to match against
        ' the combo box text below.
        Var3 = Mid(dtpDated.Text, 4, 3)
        ' The grace rule: if the payment day is past LateFineDays, every month in varMonth is
        ' fined. Otherwise the current month is still in grace and one month is dropped. Example:
        ' day 15 with LateFineDays 10 keeps varMonth.
        If Val(Var1) > Val(LateFineDays) Then
            Var1 = varMonth
        Else
            Var1 = Val(varMonth) - 1
        End If
        ' Months are counted forward from the payment month to the cboM2 month in an
        ' April-to-March cycle, and that many are subtracted. Apr to Mar subtracts 11, and Dec to
        ' Feb subtracts 2. Nothing changes if cboM2 is the same month or earlier in the cycle, or
        ' if the payment month is Mar.
        If Var3 = "Feb" And cboM2.Text = "Mar" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Jan" And cboM2.Text = "Feb" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Jan" And cboM2.Text = "Mar" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "Dec" And cboM2.Text = "Jan" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Dec" And cboM2.Text = "Feb" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "Dec" And cboM2.Text = "Mar" Then
            Var1 = Val(Var1) - 3
        ElseIf Var3 = "Nov" And cboM2.Text = "Dec" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Nov" And cboM2.Text = "Jan" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "Nov" And cboM2.Text = "Feb" Then
            Var1 = Val(Var1) - 3
        ElseIf Var3 = "Nov" And cboM2.Text = "Mar" Then
            Var1 = Val(Var1) - 4
        ElseIf Var3 = "Oct" And cboM2.Text = "Nov" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Oct" And cboM2.Text = "Dec" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "Oct" And cboM2.Text = "Jan" Then
            Var1 = Val(Var1) - 3
        ElseIf Var3 = "Oct" And cboM2.Text = "Feb" Then
            Var1 = Val(Var1) - 4
        ElseIf Var3 = "Oct" And cboM2.Text = "Mar" Then
            Var1 = Val(Var1) - 5
        ElseIf Var3 = "Sep" And cboM2.Text = "Oct" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Sep" And cboM2.Text = "Nov" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "Sep" And cboM2.Text = "Dec" Then
            Var1 = Val(Var1) - 3
        ElseIf Var3 = "Sep" And cboM2.Text = "Jan" Then
            Var1 = Val(Var1) - 4
        ElseIf Var3 = "Sep" And cboM2.Text = "Feb" Then
            Var1 = Val(Var1) - 5
        ElseIf Var3 = "Sep" And cboM2.Text = "Mar" Then
            Var1 = Val(Var1) - 6
        ElseIf Var3 = "Aug" And cboM2.Text = "Sep" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Aug" And cboM2.Text = "Oct" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "Aug" And cboM2.Text = "Nov" Then
            Var1 = Val(Var1) - 3
        ElseIf Var3 = "Aug" And cboM2.Text = "Dec" Then
            Var1 = Val(Var1) - 4
        ElseIf Var3 = "Aug" And cboM2.Text = "Jan" Then
            Var1 = Val(Var1) - 5
        ElseIf Var3 = "Aug" And cboM2.Text = "Feb" Then
            Var1 = Val(Var1) - 6
        ElseIf Var3 = "Aug" And cboM2.Text = "Mar" Then
            Var1 = Val(Var1) - 7
        ElseIf Var3 = "Jul" And cboM2.Text = "Aug" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Jul" And cboM2.Text = "Sep" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "Jul" And cboM2.Text = "Oct" Then
            Var1 = Val(Var1) - 3
        ElseIf Var3 = "Jul" And cboM2.Text = "Nov" Then
            Var1 = Val(Var1) - 4
        ElseIf Var3 = "Jul" And cboM2.Text = "Dec" Then
            Var1 = Val(Var1) - 5
        ElseIf Var3 = "Jul" And cboM2.Text = "Jan" Then
            Var1 = Val(Var1) - 6
        ElseIf Var3 = "Jul" And cboM2.Text = "Feb" Then
            Var1 = Val(Var1) - 7
        ElseIf Var3 = "Jul" And cboM2.Text = "Mar" Then
            Var1 = Val(Var1) - 8
        ElseIf Var3 = "Jun" And cboM2.Text = "Jul" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Jun" And cboM2.Text = "Aug" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "Jun" And cboM2.Text = "Sep" Then
            Var1 = Val(Var1) - 3
        ElseIf Var3 = "Jun" And cboM2.Text = "Oct" Then
            Var1 = Val(Var1) - 4
        ElseIf Var3 = "Jun" And cboM2.Text = "Nov" Then
            Var1 = Val(Var1) - 5
        ElseIf Var3 = "Jun" And cboM2.Text = "Dec" Then
            Var1 = Val(Var1) - 6
        ElseIf Var3 = "Jun" And cboM2.Text = "Jan" Then
            Var1 = Val(Var1) - 7
        ElseIf Var3 = "Jun" And cboM2.Text = "Feb" Then
            Var1 = Val(Var1) - 8
        ElseIf Var3 = "Jun" And cboM2.Text = "Mar" Then
            Var1 = Val(Var1) - 9
        ElseIf Var3 = "May" And cboM2.Text = "Jun" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "May" And cboM2.Text = "Jul" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "May" And cboM2.Text = "Aug" Then
            Var1 = Val(Var1) - 3
        ElseIf Var3 = "May" And cboM2.Text = "Sep" Then
            Var1 = Val(Var1) - 4
        ElseIf Var3 = "May" And cboM2.Text = "Oct" Then
            Var1 = Val(Var1) - 5
        ElseIf Var3 = "May" And cboM2.Text = "Nov" Then
            Var1 = Val(Var1) - 6
        ElseIf Var3 = "May" And cboM2.Text = "Dec" Then
            Var1 = Val(Var1) - 7
        ElseIf Var3 = "May" And cboM2.Text = "Jan" Then
            Var1 = Val(Var1) - 8
        ElseIf Var3 = "May" And cboM2.Text = "Feb" Then
            Var1 = Val(Var1) - 9
        ElseIf Var3 = "May" And cboM2.Text = "Mar" Then
            Var1 = Val(Var1) - 10
        ElseIf Var3 = "Apr" And cboM2.Text = "May" Then
            Var1 = Val(Var1) - 1
        ElseIf Var3 = "Apr" And cboM2.Text = "Jun" Then
            Var1 = Val(Var1) - 2
        ElseIf Var3 = "Apr" And cboM2.Text = "Jul" Then
            Var1 = Val(Var1) - 3
        ElseIf Var3 = "Apr" And cboM2.Text = "Aug" Then
            Var1 = Val(Var1) - 4
        ElseIf Var3 = "Apr" And cboM2.Text = "Sep" Then
            Var1 = Val(Var1) - 5
        ElseIf Var3 = "Apr" And cboM2.Text = "Oct" Then
            Var1 = Val(Var1) - 6
        ElseIf Var3 = "Apr" And cboM2.Text = "Nov" Then
            Var1 = Val(Var1) - 7
        ElseIf Var3 = "Apr" And cboM2.Text = "Dec" Then
            Var1 = Val(Var1) - 8
        ElseIf Var3 = "Apr" And cboM2.Text = "Jan" Then
            Var1 = Val(Var1) - 9
        ElseIf Var3 = "Apr" And cboM2.Text = "Feb" Then
            Var1 = Val(Var1) - 10
        ElseIf Var3 = "Apr" And cboM2.Text = "Mar" Then
            Var1 = Val(Var1) - 11
        End If
        ' Results of -1 or -2 are set to zero here. Lower values are still caught by the clamp on
        ' the fine below.
        If Val(Var1) = "-1" Or Val(Var1) = "-2" Then
            Var1 = "0"
        End If
        ' Worked example: the date text starts "15-Jun", LateFineDays is 10, varMonth is 5 and
        ' cboM2 is "Aug". The count stays 5, the Jun-to-Aug step takes off 2, giving 3. With
        ' LateFineRs 20 the fine is 60.
        Var2 = Val(Var1) * Val(LateFineRs)
        ' A negative count gives a negative product, so the fine is floored at zero and never
        ' shows as a credit.
        If Val(Var2) < 0 Then Var2 = "0"
        ' Only Head05 to Head15 are handled. Any other LateFineHead value means the computed fine
        ' is not written to any box.
        If LateFineHead = "Head05" Then
            txtHead05.Text = Var2
        ElseIf LateFineHead = "Head06" Then
            txtHead06.Text = Var2
        ElseIf LateFineHead = "Head07" Then
            txtHead07.Text = Var2
        ElseIf LateFineHead = "Head08" Then
            txtHead08.Text = Var2
        ElseIf LateFineHead = "Head09" Then
            txtHead09.Text = Var2
        ElseIf LateFineHead = "Head10" Then
            txtHead10.Text = Var2
        ElseIf LateFineHead = "Head11" Then
            txtHead11.Text = Var2
        ElseIf LateFineHead = "Head12" Then
            txtHead12.Text = Var2
        ElseIf LateFineHead = "Head13" Then
            txtHead13.Text = Var2
        ElseIf LateFineHead = "Head14" Then
            txtHead14.Text = Var2
        ElseIf LateFineHead = "Head15" Then
            txtHead15.Text = Var2
        End If
    End Sub
#End Region
End Class
