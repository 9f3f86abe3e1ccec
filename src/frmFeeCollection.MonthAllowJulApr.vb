Option Strict Off
Option Explicit On
Partial Public Class frmFeeCollection
    Inherits System.Windows.Forms.Form
#Region "Function Call"

    ''' <summary>
    ''' Marks which months of the Jul-to-Apr session a payment covers, using the first month in
    ''' cboM1 and the last month in cboM2. It puts the number of months covered in varMonth. The
    ''' session order is Jul, Aug, Sep, Oct, Nov, Dec, Jan, Feb, Mar, Apr. A range always runs
    ''' forward in that order and never wraps back to the start. Each start month has one branch for
    ''' every end month from itself to Apr, giving 55 pairs: 10 for Jul, 9 for Aug, and so on down
    ''' to 1 for Apr. Every branch, including the Else, writes all twelve flags, so no flag from an
    ''' earlier call survives. Any new branch must do the same.
    ''' </summary>
    Private Sub MonthAllowJulApr()
        ' Both boxes are matched against the three-letter names written here. Text in any other
        ' form matches no branch and ends in the Else. The conditions use And rather than AndAlso,
        ' so both sides are evaluated. Since each side only reads Text, this does not change which
        ' branch runs.
        If cboM1.Text = "Jul" And cboM2.Text = "Jul" Then
            ' Apr comes first in every block but is the last month of the session. It is True only
            ' in the branches where cboM2 is Apr.
            Apr = False
            ' May and Jun are False in every branch, so no choice of months can ever mark them.
            May = False
            ' The twelve flags are written in calendar order, Apr through Mar, in every branch
            ' rather than in session order, so compare branches by flag name, not by line
            ' position.
            Jun = False
            ' A flag is True exactly when its month falls between cboM1 and cboM2 in session
            ' order, both ends included. Here both ends are Jul, so Jul is the only True flag.
            Jul = True
            ' Aug through Mar stay False because they come after the end month. Each following Jul
            ' branch turns exactly one more of them True, in session order.
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            ' The count is the end month's position in the session order minus the start month's
            ' position, plus one. For Jul to Jul this is 1 - 1 + 1 = 1. The value is assigned as a
            ' string literal.
            varMonth = "1"
        ElseIf cboM1.Text = "Jul" And cboM2.Text = "Aug" Then
            ' Jul to Aug differs from Jul to Jul only in the Aug flag and the count, which rises
            ' from 1 to 2. Moving the end month one step later always adds one True flag and one
            ' to the count.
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
            ' In every branch, the Else included, the count equals the number of True flags among
            ' the twelve. A change to one must be matched in the other so that the two stay in
            ' agreement.
            varMonth = "2"
        ElseIf cboM1.Text = "Jul" And cboM2.Text = "Sep" Then
            Apr = False
            May = False
            Jun = False
            Jul = True
            Aug = True
            ' Sep is 3rd in session order, so the count for Jul to Sep is 3 - 1 + 1 = 3, matching
            ' the three True flags Jul, Aug and Sep.
            Sep = True
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            varMonth = "3"
        ElseIf cboM1.Text = "Jul" And cboM2.Text = "Oct" Then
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
            ' Oct is 4th in session order. With Jul as the 1st, the count is 4 - 1 + 1 = 4, the
            ' number of True flags from Jul to Oct.
            varMonth = "4"
        ElseIf cboM1.Text = "Jul" And cboM2.Text = "Nov" Then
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
        ElseIf cboM1.Text = "Jul" And cboM2.Text = "Dec" Then
            ' Dec closes the first calendar year of the session. Jul to Dec is the widest Jul
            ' range that still leaves all of Jan, Feb, Mar and Apr False.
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
        ElseIf cboM1.Text = "Jul" And cboM2.Text = "Jan" Then
            Apr = False
            May = False
            Jun = False
            Jul = True
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            Dec = True
            ' Jan is 7th in session order, so Jul to Jan gives 7 - 1 + 1 = 7. This is the first
            ' Jul range that runs into the second calendar year.
            Jan = True
            Feb = False
            Mar = False
            varMonth = "7"
        ElseIf cboM1.Text = "Jul" And cboM2.Text = "Feb" Then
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
        ElseIf cboM1.Text = "Jul" And cboM2.Text = "Mar" Then
            ' Mar is 9th in session order, so Jul to Mar counts 9 - 1 + 1 = 9. Only Apr among the
            ' session months is still False here.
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
            varMonth = "9"
        ElseIf cboM1.Text = "Jul" And cboM2.Text = "Apr" Then
            ' This is the only branch in which all ten session flags are True. Its count of 10 is
            ' the largest value varMonth can receive from this method.
            Apr = True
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
            varMonth = "10"
        ElseIf cboM1.Text = "Aug" And cboM2.Text = "Aug" Then
            ' With Aug as the start month, Jul is False in all nine Aug branches, because Jul
            ' comes before the start in session order.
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
            ' Aug is 2nd in session order, so the Aug counts run from 2 - 2 + 1 = 1 for Aug to Aug
            ' up to 10 - 2 + 1 = 9 for Aug to Apr.
            varMonth = "1"
        ElseIf cboM1.Text = "Aug" And cboM2.Text = "Sep" Then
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
        ElseIf cboM1.Text = "Aug" And cboM2.Text = "Oct" Then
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
        ElseIf cboM1.Text = "Aug" And cboM2.Text = "Nov" Then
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
        ElseIf cboM1.Text = "Aug" And cboM2.Text = "Dec" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = True
            Sep = True
            Oct = True
            Nov = True
            ' For Aug to Dec, Dec (6th) is the last True flag and the count is 6 - 2 + 1 = 5. The
            ' Jan to Apr flags stay False.
            Dec = True
            Jan = False
            Feb = False
            Mar = False
            varMonth = "5"
        ElseIf cboM1.Text = "Aug" And cboM2.Text = "Jan" Then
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
            varMonth = "6"
        ElseIf cboM1.Text = "Aug" And cboM2.Text = "Feb" Then
            ' The ElseIf chain is tested from top to bottom and stops at the first match. Each
            ' start-and-end pair appears in exactly one branch, so reordering the branches would
            ' not change the result. A second branch for a pair already listed would never be
            ' reached.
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
        ElseIf cboM1.Text = "Aug" And cboM2.Text = "Mar" Then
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
        ElseIf cboM1.Text = "Aug" And cboM2.Text = "Apr" Then
            Apr = True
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
            ' Aug to Apr sets nine flags. Every flag from Aug to Apr is True, and only Jul among
            ' the session months is False.
            varMonth = "9"
        ElseIf cboM1.Text = "Sep" And cboM2.Text = "Sep" Then
            ' Jul and Aug are False in every Sep branch. In general, a start month clears every
            ' flag that comes before it in session order.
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
            ' Sep is 3rd, so there are 10 - 3 + 1 = 8 Sep branches, with counts from 1 up to 8.
            varMonth = "1"
        ElseIf cboM1.Text = "Sep" And cboM2.Text = "Oct" Then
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
        ElseIf cboM1.Text = "Sep" And cboM2.Text = "Nov" Then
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
        ElseIf cboM1.Text = "Sep" And cboM2.Text = "Dec" Then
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
        ElseIf cboM1.Text = "Sep" And cboM2.Text = "Jan" Then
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
            ' Jan is 7th and Sep is 3rd, so Sep to Jan counts 7 - 3 + 1 = 5: Sep, Oct, Nov, Dec
            ' and Jan.
            varMonth = "5"
        ElseIf cboM1.Text = "Sep" And cboM2.Text = "Feb" Then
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
        ElseIf cboM1.Text = "Sep" And cboM2.Text = "Mar" Then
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
        ElseIf cboM1.Text = "Sep" And cboM2.Text = "Apr" Then
            Apr = True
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
            ' Sep to Apr gives 10 - 3 + 1 = 8, the largest count for a Sep start.
            varMonth = "8"
        ElseIf cboM1.Text = "Oct" And cboM2.Text = "Oct" Then
            ' Oct, the 4th month, has 7 branches, one for each end month from Oct to Apr. Jul, Aug
            ' and Sep are False in every one of them.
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
        ElseIf cboM1.Text = "Oct" And cboM2.Text = "Nov" Then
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
        ElseIf cboM1.Text = "Oct" And cboM2.Text = "Dec" Then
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
        ElseIf cboM1.Text = "Oct" And cboM2.Text = "Jan" Then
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
            ' Oct to Jan counts 7 - 4 + 1 = 4, with True flags Oct, Nov, Dec and Jan.
            varMonth = "4"
        ElseIf cboM1.Text = "Oct" And cboM2.Text = "Feb" Then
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
            ' Oct is 4th and Feb is 8th in the session order, so the count is 8 - 4 + 1 = 5.
            varMonth = "5"
        ElseIf cboM1.Text = "Oct" And cboM2.Text = "Mar" Then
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
        ElseIf cboM1.Text = "Oct" And cboM2.Text = "Apr" Then
            Apr = True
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
            ' Oct to Apr gives 10 - 4 + 1 = 7, the widest range for an Oct start.
            varMonth = "7"
        ElseIf cboM1.Text = "Nov" And cboM2.Text = "Nov" Then
            ' Nov is 5th in session order, so the 6 Nov branches end with Nov to Apr at 10 - 5 + 1
            ' = 6.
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
        ElseIf cboM1.Text = "Nov" And cboM2.Text = "Dec" Then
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
        ElseIf cboM1.Text = "Nov" And cboM2.Text = "Jan" Then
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
            ' Nov to Jan crosses into the second calendar year and counts 7 - 5 + 1 = 3: Nov, Dec
            ' and Jan.
            varMonth = "3"
        ElseIf cboM1.Text = "Nov" And cboM2.Text = "Feb" Then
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
            varMonth = "4"
        ElseIf cboM1.Text = "Nov" And cboM2.Text = "Mar" Then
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
            varMonth = "5"
        ElseIf cboM1.Text = "Nov" And cboM2.Text = "Apr" Then
            Apr = True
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
            varMonth = "6"
        ElseIf cboM1.Text = "Dec" And cboM2.Text = "Dec" Then
            ' Dec is 6th, so Dec has 5 branches. Every flag from Jul to Nov is False in each of
            ' them.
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
        ElseIf cboM1.Text = "Dec" And cboM2.Text = "Jan" Then
            ' Dec to Jan crosses the calendar year but is contiguous in the session order. It
            ' counts as 2 and needs no wrap-around.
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
        ElseIf cboM1.Text = "Dec" And cboM2.Text = "Feb" Then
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
            ' Dec to Feb counts 8 - 6 + 1 = 3, with Dec, Jan and Feb True.
            varMonth = "3"
        ElseIf cboM1.Text = "Dec" And cboM2.Text = "Mar" Then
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
            varMonth = "4"
        ElseIf cboM1.Text = "Dec" And cboM2.Text = "Apr" Then
            Apr = True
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
            varMonth = "5"
        ElseIf cboM1.Text = "Jan" And cboM2.Text = "Jan" Then
            ' From Jan onward, every start month lies in the second calendar year of the session.
            ' The longest range, Jan to Apr, covers 4 months.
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
            Feb = False
            Mar = False
            ' Jan is 7th, so Jan to Jan is 7 - 7 + 1 = 1. Jul through Dec are False in all four
            ' Jan branches.
            varMonth = "1"
        ElseIf cboM1.Text = "Jan" And cboM2.Text = "Feb" Then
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
            varMonth = "2"
        ElseIf cboM1.Text = "Jan" And cboM2.Text = "Mar" Then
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
        ElseIf cboM1.Text = "Jan" And cboM2.Text = "Apr" Then
            Apr = True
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
            ' Jan to Apr counts 10 - 7 + 1 = 4, with Jan, Feb, Mar and Apr True. These are the
            ' last four months of the session.
            varMonth = "4"
        ElseIf cboM1.Text = "Feb" And cboM2.Text = "Feb" Then
            ' Feb is 8th, which leaves 3 branches: Feb to Feb, Feb to Mar and Feb to Apr.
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
        ElseIf cboM1.Text = "Feb" And cboM2.Text = "Mar" Then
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
            varMonth = "2"
        ElseIf cboM1.Text = "Feb" And cboM2.Text = "Apr" Then
            Apr = True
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
            ' Feb to Apr counts 10 - 8 + 1 = 3, with Feb, Mar and Apr True.
            varMonth = "3"
        ElseIf cboM1.Text = "Mar" And cboM2.Text = "Mar" Then
            ' Mar is 9th, so only two end months are allowed after it, Mar and Apr.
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
            varMonth = "1"
        ElseIf cboM1.Text = "Mar" And cboM2.Text = "Apr" Then
            Apr = True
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
            ' Mar to Apr counts 10 - 9 + 1 = 2, the last two months of the session.
            varMonth = "2"
        ElseIf cboM1.Text = "Apr" And cboM2.Text = "Apr" Then
            ' Apr to Apr sets only Apr, because Apr is the only flag that can be True when cboM1
            ' is Apr.
            Apr = True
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
            Mar = False
            ' Apr is 10th, so Apr to Apr gives 10 - 10 + 1 = 1. This is the 55th and last listed
            ' pair before the Else.
            varMonth = "1"
        Else
            ' This branch is reached in three cases: an end month earlier in the session than the
            ' start (for example Jan to Oct), May or Jun in either box, or an empty or unmatched
            ' box. The count becomes "0" and every flag is cleared. A caller can tell this apart
            ' from a valid range, whose count is always at least "1".
            varMonth = "0"
            ' Of the 100 ordered pairs of session months, 55 match a branch above. The other 45
            ' are reversed pairs such as Apr to Jul, and they end here. Reaching this point means
            ' all 55 conditions were tested, each with both of its comparisons, 110 comparisons in
            ' all.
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
            ' Mar is written last here, as in every branch. When the method returns, all twelve
            ' flags and varMonth therefore hold values from the same call.
            Mar = False
        End If
    End Sub



#End Region

End Class
