' Turns a pair of month abbreviations held in M1 and M2 into twelve Boolean month flags and a
' month count for the fee notice form. Months are ordered as a July-to-April window that crosses
' the year end: Jul, Aug, Sep, Oct, Nov, Dec, Jan, Feb, Mar, Apr. MonthAllowJulApr sets every
' month from M1 through M2 in that order to True and writes the number of such months, as a
' string, to VarMonth. Any pair outside the window, or with M2 before M1, leaves every flag False
' and VarMonth as "0". The flags and VarMonth are class members, so code on the form that reads
' them should call this method after M1 and M2 are set and before it reads the results.
Partial Public Class frmFeeNotice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gets its result by matching the exact (M1, M2) pair against a fixed chain of cases rather
    ''' than by computing month positions. There is one branch for each allowed pair: ten start
    ''' months with 10, 9, 8, … 1 possible end months, so 55 branches in all. Each branch writes all
    ''' twelve flags and VarMonth, so nothing set by an earlier call survives.
    ''' </summary>
    Private Sub MonthAllowJulApr()
        ' Clears every flag before the pair is tested. Every branch below also assigns all twelve
        ' flags, so each month ends up with a definite value whichever branch runs.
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
        Mar = False
        ' Start of the cases where M1 is Jul, the first month of the window. These ten branches
        ' run M2 through Aug, Sep, … Apr, and each one turns on one more month than the branch
        ' before it.
        If M1 = "Jul" And M2 = "Jul" Then
            Apr = False
            May = False
            Jun = False
            ' A same-month pair flags only that month and gives a count of one.
            Jul = True
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = False
            Jan = False
            Feb = False
            Mar = False
            ' VarMonth is stored as digit text, not as a number, and always equals how many flags
            ' this branch set to True: here one, for Jul alone.
            VarMonth = "1"
        ElseIf M1 = "Jul" And M2 = "Aug" Then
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
            VarMonth = "2"
        ElseIf M1 = "Jul" And M2 = "Sep" Then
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
            VarMonth = "3"
        ElseIf M1 = "Jul" And M2 = "Oct" Then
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
            VarMonth = "4"
        ElseIf M1 = "Jul" And M2 = "Nov" Then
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
            VarMonth = "5"
        ElseIf M1 = "Jul" And M2 = "Dec" Then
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
            VarMonth = "6"
        ElseIf M1 = "Jul" And M2 = "Jan" Then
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
            VarMonth = "7"
        ElseIf M1 = "Jul" And M2 = "Feb" Then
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
            VarMonth = "8"
        ElseIf M1 = "Jul" And M2 = "Mar" Then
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
            VarMonth = "9"
        ElseIf M1 = "Jul" And M2 = "Apr" Then
            ' Apr is the last month of the window and is set True only in the branches where M2 is
            ' Apr. May and Jun are False in every branch, so they are never part of a range.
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
            ' The widest range, Jul through Apr, is the only case that yields a two-digit count:
            ' Jul, Aug, Sep, Oct, Nov, Dec, Jan, Feb, Mar, Apr gives ten months.
            VarMonth = "10"
        ElseIf M1 = "Aug" And M2 = "Aug" Then
            ' Cases with M1 = Aug. Jul stays False here because it comes before the start month,
            ' and the count is one less than for the matching Jul case, from "1" for Aug–Aug up to
            ' "9" for Aug–Apr.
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
            VarMonth = "1"
        ElseIf M1 = "Aug" And M2 = "Sep" Then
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
            VarMonth = "2"
        ElseIf M1 = "Aug" And M2 = "Oct" Then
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
            VarMonth = "3"
        ElseIf M1 = "Aug" And M2 = "Nov" Then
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
            VarMonth = "4"
        ElseIf M1 = "Aug" And M2 = "Dec" Then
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
            VarMonth = "5"
        ElseIf M1 = "Aug" And M2 = "Jan" Then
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
            VarMonth = "6"
        ElseIf M1 = "Aug" And M2 = "Feb" Then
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
            VarMonth = "7"
        ElseIf M1 = "Aug" And M2 = "Mar" Then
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
            ' Worked count for Aug through Mar: Aug, Sep, Oct, Nov, Dec, Jan, Feb, Mar gives eight
            ' flags, so VarMonth is "8".
            VarMonth = "8"
        ElseIf M1 = "Aug" And M2 = "Apr" Then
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
            VarMonth = "9"
        ElseIf M1 = "Sep" And M2 = "Sep" Then
            ' Cases with M1 = Sep. Jul and Aug stay False, and counts run from "1" for Sep–Sep to
            ' "8" for Sep–Apr.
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
            VarMonth = "1"
        ElseIf M1 = "Sep" And M2 = "Oct" Then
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
            VarMonth = "2"
        ElseIf M1 = "Sep" And M2 = "Nov" Then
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
            VarMonth = "3"
        ElseIf M1 = "Sep" And M2 = "Dec" Then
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
            VarMonth = "4"
        ElseIf M1 = "Sep" And M2 = "Jan" Then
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
            ' Worked example for M1 = "Sep" and M2 = "Jan": the range crosses from Dec into Jan,
            ' so Sep, Oct, Nov, Dec and Jan are True, giving "5".
            VarMonth = "5"
        ElseIf M1 = "Sep" And M2 = "Feb" Then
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
            VarMonth = "6"
        ElseIf M1 = "Sep" And M2 = "Mar" Then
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
            VarMonth = "7"
        ElseIf M1 = "Sep" And M2 = "Apr" Then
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
            VarMonth = "8"
        ElseIf M1 = "Oct" And M2 = "Oct" Then
            ' Cases with M1 = Oct. Every month from Jul to Sep is False, and counts run from "1"
            ' to "7".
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
            VarMonth = "1"
        ElseIf M1 = "Oct" And M2 = "Nov" Then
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
            VarMonth = "2"
        ElseIf M1 = "Oct" And M2 = "Dec" Then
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
            VarMonth = "3"
        ElseIf M1 = "Oct" And M2 = "Jan" Then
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
            VarMonth = "4"
        ElseIf M1 = "Oct" And M2 = "Feb" Then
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
            VarMonth = "5"
        ElseIf M1 = "Oct" And M2 = "Mar" Then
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
            VarMonth = "6"
        ElseIf M1 = "Oct" And M2 = "Apr" Then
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
            VarMonth = "7"
        ElseIf M1 = "Nov" And M2 = "Nov" Then
            ' Cases with M1 = Nov. Counts run from "1" for Nov–Nov to "6" for Nov–Apr.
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
            VarMonth = "1"
        ElseIf M1 = "Nov" And M2 = "Dec" Then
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
            VarMonth = "2"
        ElseIf M1 = "Nov" And M2 = "Jan" Then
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
            VarMonth = "3"
        ElseIf M1 = "Nov" And M2 = "Feb" Then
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
            VarMonth = "4"
        ElseIf M1 = "Nov" And M2 = "Mar" Then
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
            VarMonth = "5"
        ElseIf M1 = "Nov" And M2 = "Apr" Then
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
            VarMonth = "6"
        ElseIf M1 = "Dec" And M2 = "Dec" Then
            ' Cases with M1 = Dec. From here the range may continue into the next calendar year's
            ' Jan–Apr, because the window order, not calendar order, decides what counts as later.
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
            VarMonth = "1"
        ElseIf M1 = "Dec" And M2 = "Jan" Then
            Apr = False
            May = False
            Jun = False
            Jul = False
            Aug = False
            Sep = False
            Oct = False
            Nov = False
            Dec = True
            ' Dec followed by Jan is treated as two consecutive months, so the count is "2" even
            ' though Jan comes first in a calendar.
            Jan = True
            Feb = False
            Mar = False
            VarMonth = "2"
        ElseIf M1 = "Dec" And M2 = "Feb" Then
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
            VarMonth = "3"
        ElseIf M1 = "Dec" And M2 = "Mar" Then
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
            VarMonth = "4"
        ElseIf M1 = "Dec" And M2 = "Apr" Then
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
            VarMonth = "5"
        ElseIf M1 = "Jan" And M2 = "Jan" Then
            ' Cases with M1 = Jan. Jul through Dec are all False, so only Jan–Apr can be flagged,
            ' with counts from "1" to "4".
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
            VarMonth = "1"
        ElseIf M1 = "Jan" And M2 = "Feb" Then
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
            VarMonth = "2"
        ElseIf M1 = "Jan" And M2 = "Mar" Then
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
            VarMonth = "3"
        ElseIf M1 = "Jan" And M2 = "Apr" Then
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
            VarMonth = "4"
        ElseIf M1 = "Feb" And M2 = "Feb" Then
            ' Cases with M1 = Feb. The only valid end months are Feb, Mar and Apr, giving "1" to
            ' "3".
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
            VarMonth = "1"
        ElseIf M1 = "Feb" And M2 = "Mar" Then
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
            VarMonth = "2"
        ElseIf M1 = "Feb" And M2 = "Apr" Then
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
            VarMonth = "3"
        ElseIf M1 = "Mar" And M2 = "Mar" Then
            ' Cases with M1 = Mar. There are two valid pairs, Mar–Mar with "1" and Mar–Apr with
            ' "2".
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
            VarMonth = "1"
        ElseIf M1 = "Mar" And M2 = "Apr" Then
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
            VarMonth = "2"
        ElseIf M1 = "Apr" And M2 = "Apr" Then
            ' Apr–Apr is the single allowed pair that starts at the last month of the window.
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
            VarMonth = "1"
        Else
            ' Reached for any pair not listed above. That includes a reversed range such as M1 =
            ' "Jan" with M2 = "Dec", any pair that names May or Jun, and any text that is not one
            ' of these three-letter spellings. VarMonth becomes "0", so a zero count marks a
            ' rejected range.
            VarMonth = "0"
            ' Clears every flag again so that a rejected pair leaves no month selected, matching
            ' the reset done on entry.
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
            Mar = False
        End If
    End Sub

End Class
