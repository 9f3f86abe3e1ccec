Partial Public Class frmFeeCollection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets flagMonthValidation to True only when cboM1 and cboM2 form a range that runs forward
    ''' within one April–March year, or when both are blank. Months count in the order Apr, May, ...
    ''' Dec, Jan, Feb, Mar, so "Nov" to "Feb" is accepted but "Feb" to "Nov" is not. There are 78
    ''' accepted month pairs, 12 + 11 + ... + 1, plus the blank pair.
    ''' </summary>
    Private Sub MonthValidation()
        ' Cleared first so that a stale True from an earlier call can never survive this one.
        flagMonthValidation = False
        ' Only both blank counts as valid. A single filled box falls through to the Else, so a
        ' half-entered range is rejected.
        If cboM1.Text = "" And cboM2.Text = "" Then
            ' Both blank is the only accepted pair without a month. Each test uses And rather than
            ' AndAlso, so both Text properties are read on every branch that is tested, even when
            ' the first comparison already fails.
            flagMonthValidation = True

        ElseIf cboM1.Text = "Apr" And cboM2.Text = "Apr" Then
            ' A start equal to its end is a one-month range and is accepted. The same holds for
            ' each of the twelve months, and it is always the first pair of its block.
            flagMonthValidation = True

        ElseIf cboM1.Text = "Apr" And cboM2.Text = "May" Then
            ' Read each pair by its position in the Apr-first order, Apr = 1 through Mar = 12. A
            ' pair is accepted exactly when the start position is not greater than the end
            ' position. For example, Apr (1) to Jun (3) passes because 1 <= 3.
            flagMonthValidation = True

        ElseIf cboM1.Text = "Apr" And cboM2.Text = "Jun" Then
            flagMonthValidation = True

        ElseIf cboM1.Text = "Apr" And cboM2.Text = "Jul" Then
            flagMonthValidation = True

        ElseIf cboM1.Text = "Apr" And cboM2.Text = "Aug" Then
            flagMonthValidation = True

        ElseIf cboM1.Text = "Apr" And cboM2.Text = "Sep" Then
            flagMonthValidation = True

        ElseIf cboM1.Text = "Apr" And cboM2.Text = "Oct" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Apr" And cboM2.Text = "Nov" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Apr" And cboM2.Text = "Dec" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Apr" And cboM2.Text = "Jan" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Apr" And cboM2.Text = "Feb" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Apr" And cboM2.Text = "Mar" Then
            ' Apr to Mar spans positions 1 to 12, which is the whole year and the widest range
            ' accepted. Apr is the only start month whose block lists all twelve end months.
            flagMonthValidation = True

        ElseIf cboM1.Text = "May" And cboM2.Text = "May" Then
            ' Each block starts one month later and lists one end month fewer. May has 11 pairs
            ' because Apr (1) lies before May (2), so May to Apr would be a reversed range and has
            ' no branch.
            flagMonthValidation = True
        ElseIf cboM1.Text = "May" And cboM2.Text = "Jun" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "May" And cboM2.Text = "Jul" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "May" And cboM2.Text = "Aug" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "May" And cboM2.Text = "Sep" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "May" And cboM2.Text = "Oct" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "May" And cboM2.Text = "Nov" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "May" And cboM2.Text = "Dec" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "May" And cboM2.Text = "Jan" Then
            ' May to Jan crosses the calendar new year but stays inside one Apr–Mar year. May is 2
            ' and Jan is 10, and 2 <= 10, so the pair is accepted.
            flagMonthValidation = True
        ElseIf cboM1.Text = "May" And cboM2.Text = "Feb" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "May" And cboM2.Text = "Mar" Then
            flagMonthValidation = True

        ElseIf cboM1.Text = "Jun" And cboM2.Text = "Jun" Then
            ' The Jun (3) block holds 10 pairs, Jun through Mar. Jun to May (3 to 2) is not
            ' listed, so it falls through to the Else.
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jun" And cboM2.Text = "Jul" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jun" And cboM2.Text = "Aug" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jun" And cboM2.Text = "Sep" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jun" And cboM2.Text = "Oct" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jun" And cboM2.Text = "Nov" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jun" And cboM2.Text = "Dec" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jun" And cboM2.Text = "Jan" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jun" And cboM2.Text = "Feb" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jun" And cboM2.Text = "Mar" Then
            flagMonthValidation = True

        ElseIf cboM1.Text = "Jul" And cboM2.Text = "Jul" Then
            ' Branch order does not affect the result. Each pair appears at most once and every
            ' matching branch sets the same True, so the blocks could be reordered without
            ' changing which pairs pass.
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jul" And cboM2.Text = "Aug" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jul" And cboM2.Text = "Sep" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jul" And cboM2.Text = "Oct" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jul" And cboM2.Text = "Nov" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jul" And cboM2.Text = "Dec" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jul" And cboM2.Text = "Jan" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jul" And cboM2.Text = "Feb" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jul" And cboM2.Text = "Mar" Then
            flagMonthValidation = True

        ElseIf cboM1.Text = "Aug" And cboM2.Text = "Aug" Then
            ' Aug (5) accepts eight end months, Aug through Mar. A pair such as Aug to Jul (5 to
            ' 4) is not listed and ends as False.
            flagMonthValidation = True
        ElseIf cboM1.Text = "Aug" And cboM2.Text = "Sep" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Aug" And cboM2.Text = "Oct" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Aug" And cboM2.Text = "Nov" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Aug" And cboM2.Text = "Dec" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Aug" And cboM2.Text = "Jan" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Aug" And cboM2.Text = "Feb" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Aug" And cboM2.Text = "Mar" Then
            flagMonthValidation = True

        ElseIf cboM1.Text = "Sep" And cboM2.Text = "Sep" Then
            ' Adding a pair means adding another ElseIf that sets True. Deleting a branch makes
            ' its pair fall through to the Else and be rejected, with no other change needed.
            flagMonthValidation = True
        ElseIf cboM1.Text = "Sep" And cboM2.Text = "Oct" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Sep" And cboM2.Text = "Nov" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Sep" And cboM2.Text = "Dec" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Sep" And cboM2.Text = "Jan" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Sep" And cboM2.Text = "Feb" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Sep" And cboM2.Text = "Mar" Then
            flagMonthValidation = True

        ElseIf cboM1.Text = "Oct" And cboM2.Text = "Oct" Then
            ' Oct (7) has six pairs, Oct through Mar. Oct to Sep (7 to 6) would run backwards and
            ' is rejected.
            flagMonthValidation = True
        ElseIf cboM1.Text = "Oct" And cboM2.Text = "Nov" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Oct" And cboM2.Text = "Dec" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Oct" And cboM2.Text = "Jan" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Oct" And cboM2.Text = "Feb" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Oct" And cboM2.Text = "Mar" Then
            flagMonthValidation = True

        ElseIf cboM1.Text = "Nov" And cboM2.Text = "Nov" Then
            ' Nov (8) has five pairs. Nov to Feb is 8 to 11 and passes, while Nov to Oct is 8 to 7
            ' and does not.
            flagMonthValidation = True
        ElseIf cboM1.Text = "Nov" And cboM2.Text = "Dec" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Nov" And cboM2.Text = "Jan" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Nov" And cboM2.Text = "Feb" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Nov" And cboM2.Text = "Mar" Then
            flagMonthValidation = True

        ElseIf cboM1.Text = "Dec" And cboM2.Text = "Dec" Then
            ' Dec (9) is the last month before the calendar year turns. Dec to Jan (9 to 10) is
            ' accepted even though Jan comes first on a calendar.
            flagMonthValidation = True
        ElseIf cboM1.Text = "Dec" And cboM2.Text = "Jan" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Dec" And cboM2.Text = "Feb" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Dec" And cboM2.Text = "Mar" Then
            flagMonthValidation = True

        ElseIf cboM1.Text = "Jan" And cboM2.Text = "Jan" Then
            ' Jan to Dec is 10 to 9 and has no branch here, so it is rejected even though both
            ' months lie in the same calendar year.
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jan" And cboM2.Text = "Feb" Then
            flagMonthValidation = True
        ElseIf cboM1.Text = "Jan" And cboM2.Text = "Mar" Then
            ' Jan can only reach Jan, Feb or Mar, because the year ends at Mar.
            flagMonthValidation = True

        ElseIf cboM1.Text = "Feb" And cboM2.Text = "Feb" Then
            ' Feb (11) has two pairs. Feb to Apr would wrap into the next Apr–Mar year (11 to 1)
            ' and is rejected.
            flagMonthValidation = True
        ElseIf cboM1.Text = "Feb" And cboM2.Text = "Mar" Then
            ' Feb to Mar (11 to 12) is the last two-month range of the year. Past this point only
            ' Mar to Mar remains before the Else.
            flagMonthValidation = True
        ElseIf cboM1.Text = "Mar" And cboM2.Text = "Mar" Then
            ' Mar is the last month of the year, so Mar to Mar is the only range it can start.
            flagMonthValidation = True
        Else
            ' Reached for a reversed range, for exactly one blank box, or for any text that is not
            ' one of the exact three-letter names matched above.
            flagMonthValidation = False
        End If
    End Sub

End Class
