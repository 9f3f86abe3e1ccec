Partial Public Class frmFeeCollection
    Inherits System.Windows.Forms.Form

#Region "Month Allow"
    ''' <summary>
    ''' Turns the start month in cboM1 and the end month in cboM2 into twelve month flags plus a
    ''' month count held in varMonth. Months run in academic order: Apr, May, Jun, Jul, Aug, Sep,
    ''' Oct, Nov, Dec, Jan, Feb, Mar. A range may cross the calendar year end but never wraps from
    ''' Mar back to Apr. Results go only into these fields; nothing is returned.
    ''' </summary>
    Private Sub MonthAllow()
        ' Each pair is tested by comparing the combo text with the three-letter names. And
        ' evaluates both sides, which is harmless here because each side only reads Text. Every
        ' valid pair appears exactly once, 78 in all: 12 starting at Apr, 11 at May, and so on
        ' down to 1 at Mar. So branch order does not change the outcome, and a duplicated pair
        ' would make the later copy unreachable.
        If Me.cboM1.Text = "Apr" And Me.cboM2.Text = "Apr" Then
            ' Every branch assigns all twelve flags, not just the ones in range. If one assignment
            ' were dropped, that flag would keep whatever the previous selection left in it.
            Apr = True
            ' A one-month range has the same start and end, so only that month's flag is True and
            ' the other eleven are False. Apr to Apr gives 1 - 1 + 1 = 1, and every other
            ' same-month pair, from May to May down to Mar to Mar, follows the same pattern with
            ' its own single True flag.
            May = False
            Jun = False
            ' A month at academic position p is True in p × (13 - p) branches, because any start
            ' from 1 to p can pair with any end from p to 12. For Jul, at position 4, that is 4 ×
            ' 9 = 36 of the 78 valid branches.
            Jul = False
            Aug = False
            Sep = False
            ' By the p × (13 - p) rule, Sep (position 6) and Oct (position 7) are each True in 6 ×
            ' 7 = 42 branches. No other month is True in as many, because the product is largest
            ' at the middle of the year.
            Oct = False
            Nov = False
            ' Dec sits at position 9, so it is True only when the start is Apr to Dec and the end
            ' is Dec to Mar. That is 9 × 4 = 36 branches, and Dec is False in every branch whose
            ' range stays within Apr to Nov or starts in Jan or later.
            Dec = False
            Jan = False
            Feb = False
            ' Mar, the 12th academic month, is True only in branches whose end month is Mar. There
            ' are twelve of these, one for each start month from Apr to Mar, and Mar is False in
            ' every other valid branch.
            Mar = False
            ' varMonth is a string, not a number, so callers doing arithmetic with it have to
            ' convert it. In every branch its value equals the number of flags set to True. That
            ' number is the end month's academic position minus the start month's position plus
            ' one, counting Apr as 1 and Mar as 12.
            varMonth = "1"
        ElseIf Me.cboM1.Text = "Apr" And Me.cboM2.Text = "May" Then
            ' The tests compare strings with the = operator, so whether "apr" matches "Apr"
            ' depends on the Option Compare setting. Under the default binary comparison it does
            ' not match and falls to the Else. Here Apr is position 1 and May is position 2, so
            ' the count is 2 - 1 + 1 = 2.
            Apr = True
            May = True
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "2"
        ElseIf Me.cboM1.Text = "Apr" And Me.cboM2.Text = "Jun" Then
            ' The True flags always form one unbroken run from the start month to the end month;
            ' no branch leaves a gap inside the range.
            Apr = True
            May = True
            Jun = True
            ' The first False after the run marks the month just past the end. Here that month is
            ' Jul, the 4th academic month, which follows the Jun end at position 3. Every month
            ' from there to Mar stays False.
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "3"
        ElseIf Me.cboM1.Text = "Apr" And Me.cboM2.Text = "Jul" Then
            ' Inside each branch the twelve flags are written in academic order, Apr first and Mar
            ' last. The True run therefore appears as one contiguous block of lines, which makes a
            ' wrongly placed True or False easy to spot when editing a branch.
            Apr = True
            May = True
            Jun = True
            Jul = True
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "4"
        ElseIf Me.cboM1.Text = "Apr" And Me.cboM2.Text = "Aug" Then
            Apr = True
            May = True
            Jun = True
            Jul = True
            Aug = True
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "5"
        ElseIf Me.cboM1.Text = "Apr" And Me.cboM2.Text = "Sep" Then
            Apr = True
            May = True
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "6"
        ElseIf Me.cboM1.Text = "Apr" And Me.cboM2.Text = "Oct" Then
            Apr = True
            May = True
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "7"
        ElseIf Me.cboM1.Text = "Apr" And Me.cboM2.Text = "Nov" Then
            Apr = True
            May = True
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "8"
        ElseIf Me.cboM1.Text = "Apr" And Me.cboM2.Text = "Dec" Then
            Apr = True
            May = True
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = False
            Feb = False
            Mar = False
            varMonth = "9"
        ElseIf Me.cboM1.Text = "Apr" And Me.cboM2.Text = "Jan" Then
            ' Jan is the 10th academic month but the first calendar month. Apr to Jan therefore
            ' counts 10 - 1 + 1 = 10 and sets every flag from Apr through Dec as well as Jan,
            ' crossing the calendar year end while leaving Feb and Mar False.
            Apr = True
            May = True
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = False
            Mar = False
            ' From here on some counts have two characters. Because varMonth holds text, a plain
            ' string comparison would place "10", "11" and "12" before "2". Only a numeric
            ' conversion orders the counts by size.
            varMonth = "10"
        ElseIf Me.cboM1.Text = "Apr" And Me.cboM2.Text = "Feb" Then
            Apr = True
            May = True
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = True
            Mar = False
            varMonth = "11"
        ElseIf Me.cboM1.Text = "Apr" And Me.cboM2.Text = "Mar" Then
            Apr = True
            May = True
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = True
            Mar = True
            ' Apr to Mar spans the whole academic year and is the only pair that reaches the
            ' maximum count of 12.
            varMonth = "12"
        ElseIf Me.cboM1.Text = "May" And Me.cboM2.Text = "May" Then
            ' With a May start, Apr is the only month before the range. Apr is False in all eleven
            ' May branches, while the May flag is True in every one of them.
            Apr = False
            May = True
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            ' Exactly twelve branches produce "1", one for each pair whose start and end are the
            ' same month. A count of 1 therefore never comes from a range that spans two different
            ' months.
            varMonth = "1"
        ElseIf Me.cboM1.Text = "May" And Me.cboM2.Text = "Jun" Then
            Apr = False
            May = True
            Jun = True
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "2"
        ElseIf Me.cboM1.Text = "May" And Me.cboM2.Text = "Jul" Then
            Apr = False
            May = True
            Jun = True
            Jul = True
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "3"
        ElseIf Me.cboM1.Text = "May" And Me.cboM2.Text = "Aug" Then
            Apr = False
            May = True
            Jun = True
            Jul = True
            Aug = True
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "4"
        ElseIf Me.cboM1.Text = "May" And Me.cboM2.Text = "Sep" Then
            Apr = False
            May = True
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "5"
        ElseIf Me.cboM1.Text = "May" And Me.cboM2.Text = "Oct" Then
            Apr = False
            May = True
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "6"
        ElseIf Me.cboM1.Text = "May" And Me.cboM2.Text = "Nov" Then
            Apr = False
            May = True
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "7"
        ElseIf Me.cboM1.Text = "May" And Me.cboM2.Text = "Dec" Then
            Apr = False
            May = True
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = False
            Feb = False
            Mar = False
            varMonth = "8"
        ElseIf Me.cboM1.Text = "May" And Me.cboM2.Text = "Jan" Then
            Apr = False
            May = True
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = False
            Mar = False
            varMonth = "9"
        ElseIf Me.cboM1.Text = "May" And Me.cboM2.Text = "Feb" Then
            Apr = False
            May = True
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = True
            Mar = False
            varMonth = "10"
        ElseIf Me.cboM1.Text = "May" And Me.cboM2.Text = "Mar" Then
            Apr = False
            May = True
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = True
            Mar = True
            ' May is position 2 and Mar is position 12, so 12 - 2 + 1 = 11. Every flag except Apr
            ' is True, making this the largest count any start other than Apr can reach.
            varMonth = "11"
        ElseIf Me.cboM1.Text = "Jun" And Me.cboM2.Text = "Jun" Then
            ' A Jun start leaves Apr and May False in all ten of its branches, because both come
            ' before Jun in academic order. The Jun flag itself is True in each of them.
            Apr = False
            May = False
            Jun = True
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "1"
        ElseIf Me.cboM1.Text = "Jun" And Me.cboM2.Text = "Jul" Then
            Apr = False
            May = False
            Jun = True
            Jul = True
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "2"
        ElseIf Me.cboM1.Text = "Jun" And Me.cboM2.Text = "Aug" Then
            Apr = False
            May = False
            Jun = True
            Jul = True
            Aug = True
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "3"
        ElseIf Me.cboM1.Text = "Jun" And Me.cboM2.Text = "Sep" Then
            Apr = False
            May = False
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "4"
        ElseIf Me.cboM1.Text = "Jun" And Me.cboM2.Text = "Oct" Then
            Apr = False
            May = False
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "5"
        ElseIf Me.cboM1.Text = "Jun" And Me.cboM2.Text = "Nov" Then
            Apr = False
            May = False
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "6"
        ElseIf Me.cboM1.Text = "Jun" And Me.cboM2.Text = "Dec" Then
            Apr = False
            May = False
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = False
            Feb = False
            Mar = False
            varMonth = "7"
        ElseIf Me.cboM1.Text = "Jun" And Me.cboM2.Text = "Jan" Then
            ' Jun to Jan covers academic positions 3 through 10, giving 10 - 3 + 1 = 8 flags. Apr
            ' and May stay False before the run, and Feb and Mar stay False after it.
            Apr = False
            May = False
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = False
            Mar = False
            varMonth = "8"
        ElseIf Me.cboM1.Text = "Jun" And Me.cboM2.Text = "Feb" Then
            Apr = False
            May = False
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = True
            Mar = False
            varMonth = "9"
        ElseIf Me.cboM1.Text = "Jun" And Me.cboM2.Text = "Mar" Then
            Apr = False
            May = False
            Jun = True
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = True
            Mar = True
            varMonth = "10"
        ElseIf Me.cboM1.Text = "Jul" And Me.cboM2.Text = "Jul" Then
            ' A Jul start has nine branches, ending at Jul through Mar. Apr, May and Jun are False
            ' in every one, and the Jul flag is True in every one.
            Apr = False
            May = False
            Jun = False
            Jul = True
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "1"
        ElseIf Me.cboM1.Text = "Jul" And Me.cboM2.Text = "Aug" Then
            Apr = False
            May = False
            Jun = False
            Jul = True
            Aug = True
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "2"
        ElseIf Me.cboM1.Text = "Jul" And Me.cboM2.Text = "Sep" Then
            Apr = False
            May = False
            Jun = False
            Jul = True
            Aug = True
            Sep = True
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "3"
        ElseIf Me.cboM1.Text = "Jul" And Me.cboM2.Text = "Oct" Then
            Apr = False
            May = False
            Jun = False
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            ' Jul is the 4th academic month and Oct the 7th, so the count is 7 - 4 + 1 = 4. Only
            ' the four flags from Jul through Oct are True.
            varMonth = "4"
        ElseIf Me.cboM1.Text = "Jul" And Me.cboM2.Text = "Nov" Then
            Apr = False
            May = False
            Jun = False
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "5"
        ElseIf Me.cboM1.Text = "Jul" And Me.cboM2.Text = "Dec" Then
            Apr = False
            May = False
            Jun = False
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = False
            Feb = False
            Mar = False
            varMonth = "6"
        ElseIf Me.cboM1.Text = "Jul" And Me.cboM2.Text = "Jan" Then
            Apr = False
            May = False
            Jun = False
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = False
            Mar = False
            varMonth = "7"
        ElseIf Me.cboM1.Text = "Jul" And Me.cboM2.Text = "Feb" Then
            Apr = False
            May = False
            Jun = False
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = True
            Mar = False
            varMonth = "8"
        ElseIf Me.cboM1.Text = "Jul" And Me.cboM2.Text = "Mar" Then
            Apr = False
            May = False
            Jun = False
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = True
            Mar = True
            ' Jul to Mar reaches the last academic month, so every flag from the start month
            ' onward is True. The count is 12 - 4 + 1 = 9.
            varMonth = "9"
        ElseIf Me.cboM1.Text = "Aug" And Me.cboM2.Text = "Aug" Then
            ' Aug is the 5th academic month, so an Aug start has eight branches, ending at Aug
            ' through Mar. The four months Apr to Jul are False in each of them.
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = True
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "1"
        ElseIf Me.cboM1.Text = "Aug" And Me.cboM2.Text = "Sep" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = True
            Sep = True
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "2"
        ElseIf Me.cboM1.Text = "Aug" And Me.cboM2.Text = "Oct" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = True
            Sep = True
            Oct = True
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "3"
        ElseIf Me.cboM1.Text = "Aug" And Me.cboM2.Text = "Nov" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "4"
        ElseIf Me.cboM1.Text = "Aug" And Me.cboM2.Text = "Dec" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = False
            Feb = False
            Mar = False
            ' Aug (position 5) to Dec (position 9) gives 9 - 5 + 1 = 5 and stays inside one
            ' calendar year. Jan, Feb and Mar remain False.
            varMonth = "5"
        ElseIf Me.cboM1.Text = "Aug" And Me.cboM2.Text = "Jan" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = False
            Mar = False
            ' Extending Aug to Dec by one month to Jan raises the count from 5 to 6. In academic
            ' order the step from Dec to Jan counts like any other single step.
            varMonth = "6"
        ElseIf Me.cboM1.Text = "Aug" And Me.cboM2.Text = "Feb" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = True
            Mar = False
            varMonth = "7"
        ElseIf Me.cboM1.Text = "Aug" And Me.cboM2.Text = "Mar" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = True
            Mar = True
            varMonth = "8"
        ElseIf Me.cboM1.Text = "Sep" And Me.cboM2.Text = "Sep" Then
            ' Sep is position 6, so its seven branches end at Sep through Mar. Apr to Aug stay
            ' False in all of them.
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = True
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "1"
        ElseIf Me.cboM1.Text = "Sep" And Me.cboM2.Text = "Oct" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = True
            Oct = True
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "2"
        ElseIf Me.cboM1.Text = "Sep" And Me.cboM2.Text = "Nov" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = True
            Oct = True
            Nov = True
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "3"
        ElseIf Me.cboM1.Text = "Sep" And Me.cboM2.Text = "Dec" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = False
            Feb = False
            Mar = False
            varMonth = "4"
        ElseIf Me.cboM1.Text = "Sep" And Me.cboM2.Text = "Jan" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = False
            Mar = False
            ' Sep (position 6) to Jan (position 10) gives 10 - 6 + 1 = 5, covering Sep, Oct, Nov,
            ' Dec and Jan across the calendar year end.
            varMonth = "5"
        ElseIf Me.cboM1.Text = "Sep" And Me.cboM2.Text = "Feb" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = True
            Mar = False
            varMonth = "6"
        ElseIf Me.cboM1.Text = "Sep" And Me.cboM2.Text = "Mar" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = True
            Mar = True
            varMonth = "7"
        ElseIf Me.cboM1.Text = "Oct" And Me.cboM2.Text = "Oct" Then
            ' Oct is the 7th academic month. Six branches start here, and the six months Apr to
            ' Sep are False in every one of them.
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = True
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "1"
        ElseIf Me.cboM1.Text = "Oct" And Me.cboM2.Text = "Nov" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = True
            Nov = True
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "2"
        ElseIf Me.cboM1.Text = "Oct" And Me.cboM2.Text = "Dec" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = True
            Nov = True
            Dec = True
            Jan = False
            Feb = False
            Mar = False
            varMonth = "3"
        ElseIf Me.cboM1.Text = "Oct" And Me.cboM2.Text = "Jan" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = False
            Mar = False
            ' Oct (position 7) to Jan (position 10) gives 4, the same count as Apr to Jul, even
            ' though only one of the two ranges crosses the calendar year end. varMonth alone
            ' cannot tell such ranges apart; only the flags show which months are covered.
            varMonth = "4"
        ElseIf Me.cboM1.Text = "Oct" And Me.cboM2.Text = "Feb" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = True
            Mar = False
            varMonth = "5"
        ElseIf Me.cboM1.Text = "Oct" And Me.cboM2.Text = "Mar" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = True
            Nov = True
            Dec = True
            Jan = True
            Feb = True
            Mar = True
            varMonth = "6"
        ElseIf Me.cboM1.Text = "Nov" And Me.cboM2.Text = "Nov" Then
            ' Nov is position 8, which leaves five branches: Nov to Nov, Dec, Jan, Feb or Mar. Apr
            ' through Oct are False in each.
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = True
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "1"
        ElseIf Me.cboM1.Text = "Nov" And Me.cboM2.Text = "Dec" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = True
            Dec = True
            Jan = False
            Feb = False
            Mar = False
            varMonth = "2"
        ElseIf Me.cboM1.Text = "Nov" And Me.cboM2.Text = "Jan" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = True
            Dec = True
            Jan = True
            Feb = False
            Mar = False
            varMonth = "3"
        ElseIf Me.cboM1.Text = "Nov" And Me.cboM2.Text = "Feb" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = True
            Dec = True
            Jan = True
            Feb = True
            Mar = False
            ' Nov is the 8th academic month and Feb the 11th, so the count is 11 - 8 + 1 = 4,
            ' matching the four flags Nov, Dec, Jan and Feb.
            varMonth = "4"
        ElseIf Me.cboM1.Text = "Nov" And Me.cboM2.Text = "Mar" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = True
            Dec = True
            Jan = True
            Feb = True
            Mar = True
            ' Nov (position 8) to Mar (position 12) gives 12 - 8 + 1 = 5. Every flag from Nov to
            ' the end of the academic year is True.
            varMonth = "5"
        ElseIf Me.cboM1.Text = "Dec" And Me.cboM2.Text = "Dec" Then
            ' Dec is position 9, so Dec starts four branches, ending at Dec, Jan, Feb or Mar. Apr
            ' through Nov are False in each.
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = True
            Jan = False
            Feb = False
            Mar = False
            varMonth = "1"
        ElseIf Me.cboM1.Text = "Dec" And Me.cboM2.Text = "Jan" Then
            ' Dec to Jan is valid and gives 2 because Jan follows Dec in the academic year. The
            ' reverse, Jan to Dec, has no branch and falls through to the clearing Else.
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = True
            Jan = True
            Feb = False
            Mar = False
            varMonth = "2"
        ElseIf Me.cboM1.Text = "Dec" And Me.cboM2.Text = "Feb" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = True
            Jan = True
            Feb = True
            Mar = False
            ' Dec (position 9) to Feb (position 11) gives 11 - 9 + 1 = 3, setting Dec, Jan and
            ' Feb.
            varMonth = "3"
        ElseIf Me.cboM1.Text = "Dec" And Me.cboM2.Text = "Mar" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = True
            Jan = True
            Feb = True
            Mar = True
            ' Dec is the 9th academic month and Mar the 12th, so this range covers 12 - 9 + 1 = 4
            ' months across the calendar year end.
            varMonth = "4"
        ElseIf Me.cboM1.Text = "Jan" And Me.cboM2.Text = "Jan" Then
            ' A Jan start can only end in Jan, Feb or Mar. Every earlier month of the academic
            ' year, including Apr to Dec of the same school year, stays False.
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            ' Jan is the 10th academic month, so a Jan to Jan run holds just this flag and the
            ' count is 10 - 10 + 1 = 1.
            Jan = True
            Feb = False
            Mar = False
            varMonth = "1"
        ElseIf Me.cboM1.Text = "Jan" And Me.cboM2.Text = "Feb" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = True
            Feb = True
            Mar = False
            ' Jan (position 10) to Feb (position 11) gives 2. For a Jan start, the True run never
            ' extends back past Jan.
            varMonth = "2"
        ElseIf Me.cboM1.Text = "Jan" And Me.cboM2.Text = "Mar" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = True
            Feb = True
            Mar = True
            varMonth = "3"
        ElseIf Me.cboM1.Text = "Feb" And Me.cboM2.Text = "Feb" Then
            ' Feb is the 11th academic month, so only Feb to Feb and Feb to Mar start here. Feb to
            ' Jan, or any earlier end, falls to the Else.
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = True
            Mar = False
            varMonth = "1"
        ElseIf Me.cboM1.Text = "Feb" And Me.cboM2.Text = "Mar" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = True
            Mar = True
            ' Feb (position 11) to Mar (position 12) gives 12 - 11 + 1 = 2.
            varMonth = "2"
        ElseIf Me.cboM1.Text = "Mar" And Me.cboM2.Text = "Mar" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = True
            ' Mar is the last academic month, so Mar to Mar is the only pair starting at Mar. Any
            ' other end month would lie before Mar in academic order and falls through to the
            ' Else.
            varMonth = "1"
        Else
            ' Reached for a reversed range such as Mar to Apr or Jan to Dec. Also reached for any
            ' text that is not one of the twelve three-letter names, including an empty combo or a
            ' typed value. All flags are cleared so no month from an earlier selection stays
            ' marked, and the count is "0".
            varMonth = "0"
            ' Here the count is set before the flags, unlike in the branches above. Nothing reads
            ' either value between the assignments, so the order makes no difference.
            Apr = False
            ' Every valid range sets at least one flag True. This all-False result therefore
            ' arises only here, so an unmatched selection shows both in the flags and in the count
            ' "0".
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            ' Whichever branch runs, all twelve flags and varMonth have just been written. The
            ' result therefore never depends on the selection that was in place before this call.
            Mar = False
        End If
    End Sub
#End Region

End Class
