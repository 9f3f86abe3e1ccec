Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop
Partial Public Class frmFeeNotice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets FHead01 to FHead30 from the rates Head01 to Head30, using the pattern named in PM01 to
    ''' PM30 and the month flags Apr to Mar, then runs the late-fine step. A head is written only
    ''' when its pattern matches and, for month patterns, when a matching month is selected. An
    ''' unknown pattern writes "0.00". Optional, or a month pattern whose month is not selected,
    ''' writes nothing, so that head keeps the value it held before the call. The branches store
    ''' different forms: a Val product, the rate as given, the text "0.00", or an empty value for
    ''' the grouped patterns. No head reads another head's result.
    ''' </summary>
    Private Sub FeeCalculation()
        ' Monthly charges rate times VarMonth whatever month flags are set. Val reads only leading
        ' digits with a period as decimal point and gives 0 for empty text. So a rate of "1,200"
        ' counts as 1, and a blank rate or blank month count charges 0.
        If PM01 = "Monthly" Then
            ' Example: Head01 = 1200 and VarMonth = 3 gives 3600. VarMonth = 0 gives 0 even if
            ' months are selected.
            FHead01 = Val(Head01) * Val(VarMonth)
        ElseIf PM01 = "Apr" Then
            ' A single-month head is charged once, only when that month is selected, and the rate
            ' is copied as given, not through Val. If the month is not selected nothing is
            ' written, so FHead01 is not set to zero here.
            If Apr = True Then FHead01 = Head01
        ElseIf PM01 = "May" Then
            ' The pattern test picks exactly one branch, so only the month named in PM01 is looked
            ' at. With PM01 = "May" and Apr and Jun selected but May not, FHead01 is left
            ' untouched.
            If May = True Then FHead01 = Head01
        ElseIf PM01 = "Jun" Then
            ' Example: PM01 = "Jun" with Jun selected and Head01 = "850" gives FHead01 = "850".
            ' VarMonth plays no part in the single-month branches.
            If Jun = True Then FHead01 = Head01
        ElseIf PM01 = "Jul" Then
            ' Selecting several months still charges a single-month head at most once, because
            ' only its own flag is read. With Jul and eleven other months selected, FHead01 gets
            ' one Head01, not twelve.
            If Jul = True Then FHead01 = Head01
        ElseIf PM01 = "Aug" Then
            If Aug = True Then FHead01 = Head01
        ElseIf PM01 = "Sep" Then
            ' The flag is compared with True explicitly. A False flag, or any month not named by
            ' PM01, leads past the assignment with no write to FHead01.
            If Sep = True Then FHead01 = Head01
        ElseIf PM01 = "Oct" Then
            If Oct = True Then FHead01 = Head01
        ElseIf PM01 = "Nov" Then
            If Nov = True Then FHead01 = Head01
        ElseIf PM01 = "Dec" Then
            ' The months are tested in Apr-to-Mar order, but a pattern can equal only one of these
            ' strings, so reordering these ElseIf tests would change nothing.
            If Dec = True Then FHead01 = Head01
        ElseIf PM01 = "Jan" Then
            If Jan = True Then FHead01 = Head01
        ElseIf PM01 = "Feb" Then
            If Feb = True Then FHead01 = Head01
        ElseIf PM01 = "Mar" Then
            ' Matching is plain text equality with the pattern. A pattern such as "Mar " with a
            ' trailing space, or "March", matches no branch and reaches Else, which charges
            ' "0.00".
            If Mar = True Then FHead01 = Head01
        ElseIf PM01 = "Optional" Then
            ' Loop2 is the statement End If leads to anyway, so this jump skips nothing further.
            ' Optional simply leaves FHead01 as it was.
            GoTo Loop2
        Else : FHead01 = "0.00"
        End If
' Each LoopN label is where head N begins. Only the Optional branch of the head before jumps to
' it.
Loop2:
        ' Head02 is the only head that reads the grouped-month patterns below. Given to any other
        ' head, those same strings reach the Else branch and charge "0.00".
        If PM02 = "Monthly" Then
            ' Monthly on head 02 works as on head 01. Example: Head02 = "450" with VarMonth = "2"
            ' gives 900, and a rate of "1 500" counts as 1500 because Val skips blanks between
            ' digits.
            FHead02 = Val(Head02) * Val(VarMonth)
        ElseIf PM02 = "Apr" Then
            If Apr = True Then FHead02 = Head02
        ElseIf PM02 = "May" Then
            If May = True Then FHead02 = Head02
        ElseIf PM02 = "Jun" Then
            If Jun = True Then FHead02 = Head02
        ElseIf PM02 = "Jul" Then
            ' Unlike the grouped patterns below, a single-month pattern on head 02 does not reset
            ' FHead02 first. An unselected month leaves the earlier value, whereas a grouped
            ' pattern with no month matched leaves it empty.
            If Jul = True Then FHead02 = Head02
        ElseIf PM02 = "Aug" Then
            If Aug = True Then FHead02 = Head02
        ElseIf PM02 = "Sep" Then
            If Sep = True Then FHead02 = Head02
        ElseIf PM02 = "Oct" Then
            If Oct = True Then FHead02 = Head02
        ElseIf PM02 = "Nov" Then
            If Nov = True Then FHead02 = Head02
        ElseIf PM02 = "Dec" Then
            If Dec = True Then FHead02 = Head02
        ElseIf PM02 = "Jan" Then
            If Jan = True Then FHead02 = Head02
        ElseIf PM02 = "Feb" Then
            If Feb = True Then FHead02 = Head02
        ElseIf PM02 = "Mar" Then
            ' "Mar" here is the single-month pattern. "Sep-Mar" further down is a different string
            ' and only matches its own grouped branch.
            If Mar = True Then FHead02 = Head02
        ElseIf PM02 = "Optional" Then
            ' Optional on head 02 writes nothing. The grouped patterns are separate branches, so
            ' they are not affected by this jump.
            GoTo Loop3
        ElseIf PM02 = "Apr-Jul-Sep" Then
            ' The reset has to come before the month tests. Without it, a value left in FHead02
            ' from before this call would be carried into the sum below. If none of Apr, Jul or
            ' Sep is selected, FHead02 ends empty, not "0.00".
            FHead02 = ""
            ' The first month of each group assigns instead of adding, so it must stay the first
            ' test. Moved below the others, it would overwrite their sum. When it is the only
            ' month selected, FHead02 holds Head02 exactly as given, without passing through Val.
            If Apr = True Then FHead02 = Head02
            ' Val of the empty reset value is 0, so adding still works when Apr was not selected.
            ' Example: Head02 = 500 with Apr and Sep selected gives 500, then 500 + 500 = 1000.
            ' With Jul and Sep only it gives 0 + 500, then 500 + 500 = 1000.
            If Jul = True Then FHead02 = Val(FHead02) + Val(Head02)
            ' After this last test FHead02 holds one of three things: empty text when no month
            ' matched, Head02 as given when only Apr matched, or a Val sum once Jul or Sep added.
            ' Example: 500 with Apr, Jul and Sep gives 1500.
            If Sep = True Then FHead02 = Val(FHead02) + Val(Head02)
        ElseIf PM02 = "Jul-Nov-Feb" Then
            ' Same reset-then-add scheme over Jul, Nov and Feb. Each selected month adds one
            ' Head02, so all three selected gives three times the rate, e.g. 400 gives 1200.
            FHead02 = ""
            ' Jul is first in this group and must stay the assigning test.
            If Jul = True Then FHead02 = Head02
            ' Example: Head02 = 400 with Jul and Nov selected gives 400, then 400 + 400 = 800.
            ' With only Nov it gives 0 + 400 = 400.
            If Nov = True Then FHead02 = Val(FHead02) + Val(Head02)
            ' Feb closes this group. Months outside Jul, Nov and Feb are ignored even when
            ' selected, so Aug alone leaves FHead02 empty.
            If Feb = True Then FHead02 = Val(FHead02) + Val(Head02)
        ElseIf PM02 = "Aug-Dec-Mar" Then
            ' Same scheme over Aug, Dec and Mar. Only Dec selected gives 0 + Head02.
            FHead02 = ""
            ' Aug is first in this group and must stay the assigning test.
            If Aug = True Then FHead02 = Head02
            ' Example: Head02 = 300 with Aug and Dec gives 300 + 300 = 600. Dec and Mar without
            ' Aug give 0 + 300, then 300 + 300 = 600.
            If Dec = True Then FHead02 = Val(FHead02) + Val(Head02)
            ' Mar closes this group. A rate Val cannot read, such as "abc", adds 0 at each step,
            ' so Dec and Mar alone give 0.
            If Mar = True Then FHead02 = Val(FHead02) + Val(Head02)
        ElseIf PM02 = "Jun-Sep-Dec-Mar" Then
            ' Four-month group over Jun, Sep, Dec and Mar. All four selected gives four times
            ' Head02, e.g. 250 gives 1000.
            FHead02 = ""
            ' Jun is first in this group and must stay the assigning test.
            If Jun = True Then FHead02 = Head02
            ' Sep is the second test. When Jun was not selected the running value is still the
            ' empty reset text, and Val turns it into 0 before the add.
            If Sep = True Then FHead02 = Val(FHead02) + Val(Head02)
            ' Example: Head02 = 250 with only Sep and Dec selected gives 0 + 250, then 250 + 250 =
            ' 500.
            If Dec = True Then FHead02 = Val(FHead02) + Val(Head02)
            ' Mar closes the four-month group. Apr, May and the other months outside the group add
            ' nothing even when they are selected.
            If Mar = True Then FHead02 = Val(FHead02) + Val(Head02)
        ElseIf PM02 = "Sep-Mar" Then
            ' Two-month group over Sep and Mar. Sep must stay first, since it assigns.
            FHead02 = ""
            ' With Sep as the only selected month, FHead02 receives the rate exactly as given
            ' rather than a Val result. Every other outcome of this group passes through Val.
            If Sep = True Then FHead02 = Head02
            ' Example: Head02 = 600 with both months gives 600 + 600 = 1200. With only Mar it
            ' gives 0 + 600 = 600.
            If Mar = True Then FHead02 = Val(FHead02) + Val(Head02)
        Else : FHead02 = "0.00"
        End If
' The grouped branches of head 02 end at this label like the others. None of them jumps, so a
' grouped pattern never skips head 03.
Loop3:
        ' Monthly on head 03 uses VarMonth, while Monthly-Jun counts the selected months. With
        ' VarMonth = 11 and all months but Jun selected, both give the same total.
        If PM03 = "Monthly" Then
            ' Example: Head03 = 200 and VarMonth = 12 gives 2400, while Monthly-Jun with all
            ' twelve months selected gives 2200 because Jun adds nothing.
            FHead03 = Val(Head03) * Val(VarMonth)
        ElseIf PM03 = "Monthly-Jun" Then
            ' Monthly-Jun is read only for head 03. Every month except Jun is charged once, and
            ' the count comes from the month flags, not from VarMonth. With only Jun selected, or
            ' no month at all, FHead03 stays empty after this reset.
            FHead03 = ""
            ' Apr assigns rather than adds, so it must remain the first test of this group.
            ' Example: Head03 = 200 with Apr, May and Jun selected gives 200, then 200 + 200 =
            ' 400, and Jun adds nothing.
            If Apr = True Then FHead03 = Head03
            ' Unlike the Val calls elsewhere, CDbl raises InvalidCastException when Head03 is text
            ' it cannot read as a number, such as a blank rate. So a blank Head03 stops the whole
            ' calculation here whenever May or a later month is selected.
            If May = True Then FHead03 = Val(FHead03) + CDbl(Head03)
            ' There is no Jun test in this group, and that alone is what keeps Jun out of the
            ' count. Jul takes the running total left by Apr or May, or 0 if neither was selected.
            If Jul = True Then FHead03 = Val(FHead03) + CDbl(Head03)
            If Aug = True Then FHead03 = Val(FHead03) + CDbl(Head03)
            If Sep = True Then FHead03 = Val(FHead03) + CDbl(Head03)
            ' Example: Head03 = 150 with only Sep and Oct selected gives 0 + 150 = 150 from the
            ' empty reset, then 150 + 150 = 300.
            If Oct = True Then FHead03 = Val(FHead03) + CDbl(Head03)
            If Nov = True Then FHead03 = Val(FHead03) + CDbl(Head03)
            If Dec = True Then FHead03 = Val(FHead03) + CDbl(Head03)
            ' Only the Apr test must come first. Every later test adds the same rate, so the order
            ' among these adding tests does not change the sum.
            If Jan = True Then FHead03 = Val(FHead03) + CDbl(Head03)
            If Feb = True Then FHead03 = Val(FHead03) + CDbl(Head03)
            ' With all eleven months selected the charge is 11 times Head03, e.g. 200 gives 2200.
            ' Leaving Mar out of the selection gives 2000.
            If Mar = True Then FHead03 = Val(FHead03) + CDbl(Head03)
        ElseIf PM03 = "Apr" Then
            ' The single-month patterns on head 03 come after Monthly-Jun. Since the pattern can
            ' equal only one string, their position in the chain has no effect.
            If Apr = True Then FHead03 = Head03
        ElseIf PM03 = "May" Then
            If May = True Then FHead03 = Head03
        ElseIf PM03 = "Jun" Then
            ' "Jun" as a single-month pattern on head 03 charges only when Jun is selected, the
            ' opposite of Monthly-Jun, which leaves Jun out.
            If Jun = True Then FHead03 = Head03
        ElseIf PM03 = "Jul" Then
            If Jul = True Then FHead03 = Head03
        ElseIf PM03 = "Aug" Then
            If Aug = True Then FHead03 = Head03
        ElseIf PM03 = "Sep" Then
            If Sep = True Then FHead03 = Head03
        ElseIf PM03 = "Oct" Then
            If Oct = True Then FHead03 = Head03
        ElseIf PM03 = "Nov" Then
            If Nov = True Then FHead03 = Head03
        ElseIf PM03 = "Dec" Then
            If Dec = True Then FHead03 = Head03
        ElseIf PM03 = "Jan" Then
            If Jan = True Then FHead03 = Head03
        ElseIf PM03 = "Feb" Then
            If Feb = True Then FHead03 = Head03
        ElseIf PM03 = "Mar" Then
            If Mar = True Then FHead03 = Head03
        ElseIf PM03 = "Optional" Then
            ' Optional on head 03 goes to Loop4 and leaves FHead03 as it was, the same as Optional
            ' on heads 01 and 02.
            GoTo Loop4
        Else : FHead03 = "0.00"
        End If
Loop4:
        ' Heads 04 to 30 accept only Monthly, the twelve single months and Optional, the same as
        ' head 01. Grouped patterns and Monthly-Jun reach the Else branch here and charge "0.00".
        If PM04 = "Monthly" Then
            ' Example: Head04 = "1200.50" and VarMonth = "2" gives 2401. A VarMonth of "2.5"
            ' multiplies by 2.5, since Val keeps the fraction of the month count as well as of the
            ' rate.
            FHead04 = Val(Head04) * Val(VarMonth)
        ElseIf PM04 = "Apr" Then
            ' Whether a head is charged once or per month depends only on its PM text. The same
            ' rate in Head04 gives one charge under "Apr" and VarMonth charges under "Monthly".
            If Apr = True Then FHead04 = Head04
        ElseIf PM04 = "May" Then
            If May = True Then FHead04 = Head04
        ElseIf PM04 = "Jun" Then
            If Jun = True Then FHead04 = Head04
        ElseIf PM04 = "Jul" Then
            If Jul = True Then FHead04 = Head04
        ElseIf PM04 = "Aug" Then
            If Aug = True Then FHead04 = Head04
        ElseIf PM04 = "Sep" Then
            If Sep = True Then FHead04 = Head04
        ElseIf PM04 = "Oct" Then
            If Oct = True Then FHead04 = Head04
        ElseIf PM04 = "Nov" Then
            If Nov = True Then FHead04 = Head04
        ElseIf PM04 = "Dec" Then
            If Dec = True Then FHead04 = Head04
        ElseIf PM04 = "Jan" Then
            If Jan = True Then FHead04 = Head04
        ElseIf PM04 = "Feb" Then
            If Feb = True Then FHead04 = Head04
        ElseIf PM04 = "Mar" Then
            If Mar = True Then FHead04 = Head04
        ElseIf PM04 = "Optional" Then
            ' Optional on head 04 lands on Loop5, the label directly below. Each Optional jump in
            ' this method targets the next head's label.
            GoTo Loop5
        Else : FHead04 = "0.00"
        End If
Loop5:
        If PM05 = "Monthly" Then
            ' Example: Head05 = "75.5" and VarMonth = "4" gives 302. Val keeps the sign, so a rate
            ' of "-50" gives a charge of -200 with the same month count.
            FHead05 = Val(Head05) * Val(VarMonth)
        ElseIf PM05 = "Apr" Then
            If Apr = True Then FHead05 = Head05
        ElseIf PM05 = "May" Then
            If May = True Then FHead05 = Head05
        ElseIf PM05 = "Jun" Then
            If Jun = True Then FHead05 = Head05
        ElseIf PM05 = "Jul" Then
            If Jul = True Then FHead05 = Head05
        ElseIf PM05 = "Aug" Then
            If Aug = True Then FHead05 = Head05
        ElseIf PM05 = "Sep" Then
            If Sep = True Then FHead05 = Head05
        ElseIf PM05 = "Oct" Then
            If Oct = True Then FHead05 = Head05
        ElseIf PM05 = "Nov" Then
            If Nov = True Then FHead05 = Head05
        ElseIf PM05 = "Dec" Then
            If Dec = True Then FHead05 = Head05
        ElseIf PM05 = "Jan" Then
            If Jan = True Then FHead05 = Head05
        ElseIf PM05 = "Feb" Then
            If Feb = True Then FHead05 = Head05
        ElseIf PM05 = "Mar" Then
            If Mar = True Then FHead05 = Head05
        ElseIf PM05 = "Optional" Then
            GoTo Loop6
        Else : FHead05 = "0.00"
        End If
Loop6:
        If PM06 = "Monthly" Then
            ' Example: Head06 = "900" and VarMonth = "3" gives 2700. A VarMonth of "3rd" also
            ' gives 2700, since Val stops at the first character that is not part of a number.
            FHead06 = Val(Head06) * Val(VarMonth)
        ElseIf PM06 = "Apr" Then
            If Apr = True Then FHead06 = Head06
        ElseIf PM06 = "May" Then
            If May = True Then FHead06 = Head06
        ElseIf PM06 = "Jun" Then
            If Jun = True Then FHead06 = Head06
        ElseIf PM06 = "Jul" Then
            If Jul = True Then FHead06 = Head06
        ElseIf PM06 = "Aug" Then
            If Aug = True Then FHead06 = Head06
        ElseIf PM06 = "Sep" Then
            If Sep = True Then FHead06 = Head06
        ElseIf PM06 = "Oct" Then
            If Oct = True Then FHead06 = Head06
        ElseIf PM06 = "Nov" Then
            If Nov = True Then FHead06 = Head06
        ElseIf PM06 = "Dec" Then
            If Dec = True Then FHead06 = Head06
        ElseIf PM06 = "Jan" Then
            If Jan = True Then FHead06 = Head06
        ElseIf PM06 = "Feb" Then
            If Feb = True Then FHead06 = Head06
        ElseIf PM06 = "Mar" Then
            If Mar = True Then FHead06 = Head06
        ElseIf PM06 = "Optional" Then
            GoTo Loop7
        Else : FHead06 = "0.00"
        End If
Loop7:
        If PM07 = "Monthly" Then
            ' All Monthly heads share VarMonth. With Head07 = 100, Head08 = 250, both Monthly and
            ' VarMonth = 4, FHead07 is 400 and FHead08 is 1000 from the same month count.
            FHead07 = Val(Head07) * Val(VarMonth)
        ElseIf PM07 = "Apr" Then
            If Apr = True Then FHead07 = Head07
        ElseIf PM07 = "May" Then
            If May = True Then FHead07 = Head07
        ElseIf PM07 = "Jun" Then
            If Jun = True Then FHead07 = Head07
        ElseIf PM07 = "Jul" Then
            If Jul = True Then FHead07 = Head07
        ElseIf PM07 = "Aug" Then
            If Aug = True Then FHead07 = Head07
        ElseIf PM07 = "Sep" Then
            If Sep = True Then FHead07 = Head07
        ElseIf PM07 = "Oct" Then
            If Oct = True Then FHead07 = Head07
        ElseIf PM07 = "Nov" Then
            If Nov = True Then FHead07 = Head07
        ElseIf PM07 = "Dec" Then
            If Dec = True Then FHead07 = Head07
        ElseIf PM07 = "Jan" Then
            If Jan = True Then FHead07 = Head07
        ElseIf PM07 = "Feb" Then
            If Feb = True Then FHead07 = Head07
        ElseIf PM07 = "Mar" Then
            If Mar = True Then FHead07 = Head07
        ElseIf PM07 = "Optional" Then
            GoTo Loop8
        Else : FHead07 = "0.00"
        End If
Loop8:
        If PM08 = "Monthly" Then
            FHead08 = Val(Head08) * Val(VarMonth)
        ElseIf PM08 = "Apr" Then
            If Apr = True Then FHead08 = Head08
        ElseIf PM08 = "May" Then
            If May = True Then FHead08 = Head08
        ElseIf PM08 = "Jun" Then
            If Jun = True Then FHead08 = Head08
        ElseIf PM08 = "Jul" Then
            If Jul = True Then FHead08 = Head08
        ElseIf PM08 = "Aug" Then
            If Aug = True Then FHead08 = Head08
        ElseIf PM08 = "Sep" Then
            If Sep = True Then FHead08 = Head08
        ElseIf PM08 = "Oct" Then
            ' The month flags are shared by all thirty heads. With Oct selected, every head whose
            ' pattern is "Oct" is charged in the same call, each with its own rate.
            If Oct = True Then FHead08 = Head08
        ElseIf PM08 = "Nov" Then
            If Nov = True Then FHead08 = Head08
        ElseIf PM08 = "Dec" Then
            If Dec = True Then FHead08 = Head08
        ElseIf PM08 = "Jan" Then
            If Jan = True Then FHead08 = Head08
        ElseIf PM08 = "Feb" Then
            If Feb = True Then FHead08 = Head08
        ElseIf PM08 = "Mar" Then
            If Mar = True Then FHead08 = Head08
        ElseIf PM08 = "Optional" Then
            GoTo Loop9
        Else : FHead08 = "0.00"
        End If
Loop9:
        ' A blank PM09, or one holding Nothing, which VB compares as empty text, matches none of
        ' these tests and lands in Else with "0.00".
        If PM09 = "Monthly" Then
            FHead09 = Val(Head09) * Val(VarMonth)
        ElseIf PM09 = "Apr" Then
            If Apr = True Then FHead09 = Head09
        ElseIf PM09 = "May" Then
            If May = True Then FHead09 = Head09
        ElseIf PM09 = "Jun" Then
            If Jun = True Then FHead09 = Head09
        ElseIf PM09 = "Jul" Then
            If Jul = True Then FHead09 = Head09
        ElseIf PM09 = "Aug" Then
            If Aug = True Then FHead09 = Head09
        ElseIf PM09 = "Sep" Then
            If Sep = True Then FHead09 = Head09
        ElseIf PM09 = "Oct" Then
            If Oct = True Then FHead09 = Head09
        ElseIf PM09 = "Nov" Then
            If Nov = True Then FHead09 = Head09
        ElseIf PM09 = "Dec" Then
            If Dec = True Then FHead09 = Head09
        ElseIf PM09 = "Jan" Then
            If Jan = True Then FHead09 = Head09
        ElseIf PM09 = "Feb" Then
            If Feb = True Then FHead09 = Head09
        ElseIf PM09 = "Mar" Then
            If Mar = True Then FHead09 = Head09
        ElseIf PM09 = "Optional" Then
            GoTo Loop10
        Else : FHead09 = "0.00"
        End If
Loop10:
        If PM10 = "Monthly" Then
            ' Example: Head10 = "2500" with VarMonth = "1" gives 2500, the same figure "Apr" gives
            ' when Apr is selected. Monthly, however, charges it whether or not any month flag is
            ' set.
            FHead10 = Val(Head10) * Val(VarMonth)
        ElseIf PM10 = "Apr" Then
            If Apr = True Then FHead10 = Head10
        ElseIf PM10 = "May" Then
            If May = True Then FHead10 = Head10
        ElseIf PM10 = "Jun" Then
            If Jun = True Then FHead10 = Head10
        ElseIf PM10 = "Jul" Then
            If Jul = True Then FHead10 = Head10
        ElseIf PM10 = "Aug" Then
            If Aug = True Then FHead10 = Head10
        ElseIf PM10 = "Sep" Then
            If Sep = True Then FHead10 = Head10
        ElseIf PM10 = "Oct" Then
            If Oct = True Then FHead10 = Head10
        ElseIf PM10 = "Nov" Then
            If Nov = True Then FHead10 = Head10
        ElseIf PM10 = "Dec" Then
            If Dec = True Then FHead10 = Head10
        ElseIf PM10 = "Jan" Then
            If Jan = True Then FHead10 = Head10
        ElseIf PM10 = "Feb" Then
            If Feb = True Then FHead10 = Head10
        ElseIf PM10 = "Mar" Then
            If Mar = True Then FHead10 = Head10
        ElseIf PM10 = "Optional" Then
            ' Each head block reads only its own PM and Head value plus the shared month flags and
            ' VarMonth. A block can therefore be moved as long as its Optional jump still names
            ' the label of the block that follows it.
            GoTo Loop11
        Else : FHead10 = "0.00"
        End If
Loop11:
        If PM11 = "Monthly" Then
            ' Example: a rate of "480/-" is read by Val as 480, so VarMonth = 2 gives 960. The
            ' trailing characters are dropped without any error.
            FHead11 = Val(Head11) * Val(VarMonth)
        ElseIf PM11 = "Apr" Then
            If Apr = True Then FHead11 = Head11
        ElseIf PM11 = "May" Then
            If May = True Then FHead11 = Head11
        ElseIf PM11 = "Jun" Then
            If Jun = True Then FHead11 = Head11
        ElseIf PM11 = "Jul" Then
            If Jul = True Then FHead11 = Head11
        ElseIf PM11 = "Aug" Then
            If Aug = True Then FHead11 = Head11
        ElseIf PM11 = "Sep" Then
            If Sep = True Then FHead11 = Head11
        ElseIf PM11 = "Oct" Then
            If Oct = True Then FHead11 = Head11
        ElseIf PM11 = "Nov" Then
            If Nov = True Then FHead11 = Head11
        ElseIf PM11 = "Dec" Then
            If Dec = True Then FHead11 = Head11
        ElseIf PM11 = "Jan" Then
            If Jan = True Then FHead11 = Head11
        ElseIf PM11 = "Feb" Then
            If Feb = True Then FHead11 = Head11
        ElseIf PM11 = "Mar" Then
            If Mar = True Then FHead11 = Head11
        ElseIf PM11 = "Optional" Then
            ' Jumping to Loop12 lands on the same statement that falling out of End If reaches.
            ' Optional differs from an unselected month only in that no month flag is read at all.
            GoTo Loop12
        Else : FHead11 = "0.00"
        End If
Loop12:
        If PM12 = "Monthly" Then
            ' Example: VarMonth = "0.5" with Head12 = "1000" gives 500, since Val keeps the
            ' fraction of the month count.
            FHead12 = Val(Head12) * Val(VarMonth)
        ElseIf PM12 = "Apr" Then
            If Apr = True Then FHead12 = Head12
        ElseIf PM12 = "May" Then
            If May = True Then FHead12 = Head12
        ElseIf PM12 = "Jun" Then
            If Jun = True Then FHead12 = Head12
        ElseIf PM12 = "Jul" Then
            If Jul = True Then FHead12 = Head12
        ElseIf PM12 = "Aug" Then
            If Aug = True Then FHead12 = Head12
        ElseIf PM12 = "Sep" Then
            If Sep = True Then FHead12 = Head12
        ElseIf PM12 = "Oct" Then
            If Oct = True Then FHead12 = Head12
        ElseIf PM12 = "Nov" Then
            If Nov = True Then FHead12 = Head12
        ElseIf PM12 = "Dec" Then
            If Dec = True Then FHead12 = Head12
        ElseIf PM12 = "Jan" Then
            If Jan = True Then FHead12 = Head12
        ElseIf PM12 = "Feb" Then
            If Feb = True Then FHead12 = Head12
        ElseIf PM12 = "Mar" Then
            If Mar = True Then FHead12 = Head12
        ElseIf PM12 = "Optional" Then
            GoTo Loop13
        Else : FHead12 = "0.00"
        End If
Loop13:
        If PM13 = "Monthly" Then
            ' Monthly ignores the month flags entirely. With no month selected and VarMonth = "6",
            ' Head13 = "120" still gives 720.
            FHead13 = Val(Head13) * Val(VarMonth)
        ElseIf PM13 = "Apr" Then
            If Apr = True Then FHead13 = Head13
        ElseIf PM13 = "May" Then
            If May = True Then FHead13 = Head13
        ElseIf PM13 = "Jun" Then
            If Jun = True Then FHead13 = Head13
        ElseIf PM13 = "Jul" Then
            If Jul = True Then FHead13 = Head13
        ElseIf PM13 = "Aug" Then
            If Aug = True Then FHead13 = Head13
        ElseIf PM13 = "Sep" Then
            If Sep = True Then FHead13 = Head13
        ElseIf PM13 = "Oct" Then
            If Oct = True Then FHead13 = Head13
        ElseIf PM13 = "Nov" Then
            If Nov = True Then FHead13 = Head13
        ElseIf PM13 = "Dec" Then
            If Dec = True Then FHead13 = Head13
        ElseIf PM13 = "Jan" Then
            If Jan = True Then FHead13 = Head13
        ElseIf PM13 = "Feb" Then
            If Feb = True Then FHead13 = Head13
        ElseIf PM13 = "Mar" Then
            If Mar = True Then FHead13 = Head13
        ElseIf PM13 = "Optional" Then
            GoTo Loop14
        Else : FHead13 = "0.00"
        End If
Loop14:
        If PM14 = "Monthly" Then
            ' Example: Head14 = " 350 " with spaces around the digits is read by Val as 350, so
            ' VarMonth = 3 gives 1050.
            FHead14 = Val(Head14) * Val(VarMonth)
        ElseIf PM14 = "Apr" Then
            If Apr = True Then FHead14 = Head14
        ElseIf PM14 = "May" Then
            If May = True Then FHead14 = Head14
        ElseIf PM14 = "Jun" Then
            If Jun = True Then FHead14 = Head14
        ElseIf PM14 = "Jul" Then
            If Jul = True Then FHead14 = Head14
        ElseIf PM14 = "Aug" Then
            If Aug = True Then FHead14 = Head14
        ElseIf PM14 = "Sep" Then
            If Sep = True Then FHead14 = Head14
        ElseIf PM14 = "Oct" Then
            If Oct = True Then FHead14 = Head14
        ElseIf PM14 = "Nov" Then
            If Nov = True Then FHead14 = Head14
        ElseIf PM14 = "Dec" Then
            If Dec = True Then FHead14 = Head14
        ElseIf PM14 = "Jan" Then
            If Jan = True Then FHead14 = Head14
        ElseIf PM14 = "Feb" Then
            If Feb = True Then FHead14 = Head14
        ElseIf PM14 = "Mar" Then
            If Mar = True Then FHead14 = Head14
        ElseIf PM14 = "Optional" Then
            ' Across the heads, a head that is not charged can hold "0.00" from Else, an empty
            ' value from a grouped pattern, or whatever it held before. Code reading FHead01 to
            ' FHead30 can see all three forms.
            GoTo Loop15
        Else : FHead14 = "0.00"
        End If
Loop15:
        If PM15 = "Monthly" Then
            ' Val stops at the first character it cannot use. "250.5.5" is read as 250.5, so
            ' VarMonth = 2 gives 501.
            FHead15 = Val(Head15) * Val(VarMonth)
        ElseIf PM15 = "Apr" Then
            If Apr = True Then FHead15 = Head15
        ElseIf PM15 = "May" Then
            If May = True Then FHead15 = Head15
        ElseIf PM15 = "Jun" Then
            If Jun = True Then FHead15 = Head15
        ElseIf PM15 = "Jul" Then
            If Jul = True Then FHead15 = Head15
        ElseIf PM15 = "Aug" Then
            If Aug = True Then FHead15 = Head15
        ElseIf PM15 = "Sep" Then
            If Sep = True Then FHead15 = Head15
        ElseIf PM15 = "Oct" Then
            If Oct = True Then FHead15 = Head15
        ElseIf PM15 = "Nov" Then
            If Nov = True Then FHead15 = Head15
        ElseIf PM15 = "Dec" Then
            If Dec = True Then FHead15 = Head15
        ElseIf PM15 = "Jan" Then
            If Jan = True Then FHead15 = Head15
        ElseIf PM15 = "Feb" Then
            If Feb = True Then FHead15 = Head15
        ElseIf PM15 = "Mar" Then
            If Mar = True Then FHead15 = Head15
        ElseIf PM15 = "Optional" Then
            GoTo Loop16
        Else : FHead15 = "0.00"
        End If
Loop16:
        If PM16 = "Monthly" Then
            ' Example: Head16 = "600" with VarMonth = "10" gives 6000. The product is written as
            ' it is, with no rounding or formatting to two decimals like the "0.00" of the Else
            ' branch.
            FHead16 = Val(Head16) * Val(VarMonth)
        ElseIf PM16 = "Apr" Then
            If Apr = True Then FHead16 = Head16
        ElseIf PM16 = "May" Then
            If May = True Then FHead16 = Head16
        ElseIf PM16 = "Jun" Then
            If Jun = True Then FHead16 = Head16
        ElseIf PM16 = "Jul" Then
            If Jul = True Then FHead16 = Head16
        ElseIf PM16 = "Aug" Then
            If Aug = True Then FHead16 = Head16
        ElseIf PM16 = "Sep" Then
            If Sep = True Then FHead16 = Head16
        ElseIf PM16 = "Oct" Then
            If Oct = True Then FHead16 = Head16
        ElseIf PM16 = "Nov" Then
            If Nov = True Then FHead16 = Head16
        ElseIf PM16 = "Dec" Then
            If Dec = True Then FHead16 = Head16
        ElseIf PM16 = "Jan" Then
            If Jan = True Then FHead16 = Head16
        ElseIf PM16 = "Feb" Then
            If Feb = True Then FHead16 = Head16
        ElseIf PM16 = "Mar" Then
            If Mar = True Then FHead16 = Head16
        ElseIf PM16 = "Optional" Then
            GoTo Loop17
        Else : FHead16 = "0.00"
        End If
Loop17:
        If PM17 = "Monthly" Then
            ' Example: Head17 = "150" and VarMonth = "12" gives 1800, the full twelve-month
            ' figure. A selected single-month pattern on the same rate would give 150.
            FHead17 = Val(Head17) * Val(VarMonth)
        ElseIf PM17 = "Apr" Then
            If Apr = True Then FHead17 = Head17
        ElseIf PM17 = "May" Then
            If May = True Then FHead17 = Head17
        ElseIf PM17 = "Jun" Then
            If Jun = True Then FHead17 = Head17
        ElseIf PM17 = "Jul" Then
            If Jul = True Then FHead17 = Head17
        ElseIf PM17 = "Aug" Then
            If Aug = True Then FHead17 = Head17
        ElseIf PM17 = "Sep" Then
            If Sep = True Then FHead17 = Head17
        ElseIf PM17 = "Oct" Then
            If Oct = True Then FHead17 = Head17
        ElseIf PM17 = "Nov" Then
            If Nov = True Then FHead17 = Head17
        ElseIf PM17 = "Dec" Then
            If Dec = True Then FHead17 = Head17
        ElseIf PM17 = "Jan" Then
            If Jan = True Then FHead17 = Head17
        ElseIf PM17 = "Feb" Then
            If Feb = True Then FHead17 = Head17
        ElseIf PM17 = "Mar" Then
            If Mar = True Then FHead17 = Head17
        ElseIf PM17 = "Optional" Then
            GoTo Loop18
        Else : FHead17 = "0.00"
        End If
Loop18:
        If PM18 = "Monthly" Then
            ' Example: a rate of "-200" gives -200 times VarMonth, so VarMonth = 3 yields -600.
            ' Val keeps the sign of either factor.
            FHead18 = Val(Head18) * Val(VarMonth)
        ElseIf PM18 = "Apr" Then
            If Apr = True Then FHead18 = Head18
        ElseIf PM18 = "May" Then
            If May = True Then FHead18 = Head18
        ElseIf PM18 = "Jun" Then
            If Jun = True Then FHead18 = Head18
        ElseIf PM18 = "Jul" Then
            If Jul = True Then FHead18 = Head18
        ElseIf PM18 = "Aug" Then
            If Aug = True Then FHead18 = Head18
        ElseIf PM18 = "Sep" Then
            If Sep = True Then FHead18 = Head18
        ElseIf PM18 = "Oct" Then
            If Oct = True Then FHead18 = Head18
        ElseIf PM18 = "Nov" Then
            If Nov = True Then FHead18 = Head18
        ElseIf PM18 = "Dec" Then
            If Dec = True Then FHead18 = Head18
        ElseIf PM18 = "Jan" Then
            If Jan = True Then FHead18 = Head18
        ElseIf PM18 = "Feb" Then
            If Feb = True Then FHead18 = Head18
        ElseIf PM18 = "Mar" Then
            If Mar = True Then FHead18 = Head18
        ElseIf PM18 = "Optional" Then
            GoTo Loop19
        Else : FHead18 = "0.00"
        End If
Loop19:
        If PM19 = "Monthly" Then
            FHead19 = Val(Head19) * Val(VarMonth)
        ElseIf PM19 = "Apr" Then
            If Apr = True Then FHead19 = Head19
        ElseIf PM19 = "May" Then
            If May = True Then FHead19 = Head19
        ElseIf PM19 = "Jun" Then
            If Jun = True Then FHead19 = Head19
        ElseIf PM19 = "Jul" Then
            If Jul = True Then FHead19 = Head19
        ElseIf PM19 = "Aug" Then
            If Aug = True Then FHead19 = Head19
        ElseIf PM19 = "Sep" Then
            If Sep = True Then FHead19 = Head19
        ElseIf PM19 = "Oct" Then
            If Oct = True Then FHead19 = Head19
        ElseIf PM19 = "Nov" Then
            If Nov = True Then FHead19 = Head19
        ElseIf PM19 = "Dec" Then
            If Dec = True Then FHead19 = Head19
        ElseIf PM19 = "Jan" Then
            If Jan = True Then FHead19 = Head19
        ElseIf PM19 = "Feb" Then
            If Feb = True Then FHead19 = Head19
        ElseIf PM19 = "Mar" Then
            If Mar = True Then FHead19 = Head19
        ElseIf PM19 = "Optional" Then
            GoTo Loop20
        Else : FHead19 = "0.00"
        End If
Loop20:
        If PM20 = "Monthly" Then
            ' Example: VarMonth = "12" and Head20 = "75.25" gives 903.
            FHead20 = Val(Head20) * Val(VarMonth)
        ElseIf PM20 = "Apr" Then
            If Apr = True Then FHead20 = Head20
        ElseIf PM20 = "May" Then
            If May = True Then FHead20 = Head20
        ElseIf PM20 = "Jun" Then
            If Jun = True Then FHead20 = Head20
        ElseIf PM20 = "Jul" Then
            If Jul = True Then FHead20 = Head20
        ElseIf PM20 = "Aug" Then
            If Aug = True Then FHead20 = Head20
        ElseIf PM20 = "Sep" Then
            If Sep = True Then FHead20 = Head20
        ElseIf PM20 = "Oct" Then
            If Oct = True Then FHead20 = Head20
        ElseIf PM20 = "Nov" Then
            If Nov = True Then FHead20 = Head20
        ElseIf PM20 = "Dec" Then
            If Dec = True Then FHead20 = Head20
        ElseIf PM20 = "Jan" Then
            If Jan = True Then FHead20 = Head20
        ElseIf PM20 = "Feb" Then
            If Feb = True Then FHead20 = Head20
        ElseIf PM20 = "Mar" Then
            If Mar = True Then FHead20 = Head20
        ElseIf PM20 = "Optional" Then
            GoTo Loop21
        Else : FHead20 = "0.00"
        End If
Loop21:
        If PM21 = "Monthly" Then
            ' An unknown pattern on head 21, such as "Quarterly", raises no error. It lands in
            ' Else and charges "0.00", so a mistyped pattern shows up only as a zero charge.
            FHead21 = Val(Head21) * Val(VarMonth)
        ElseIf PM21 = "Apr" Then
            If Apr = True Then FHead21 = Head21
        ElseIf PM21 = "May" Then
            If May = True Then FHead21 = Head21
        ElseIf PM21 = "Jun" Then
            If Jun = True Then FHead21 = Head21
        ElseIf PM21 = "Jul" Then
            If Jul = True Then FHead21 = Head21
        ElseIf PM21 = "Aug" Then
            If Aug = True Then FHead21 = Head21
        ElseIf PM21 = "Sep" Then
            If Sep = True Then FHead21 = Head21
        ElseIf PM21 = "Oct" Then
            If Oct = True Then FHead21 = Head21
        ElseIf PM21 = "Nov" Then
            If Nov = True Then FHead21 = Head21
        ElseIf PM21 = "Dec" Then
            If Dec = True Then FHead21 = Head21
        ElseIf PM21 = "Jan" Then
            If Jan = True Then FHead21 = Head21
        ElseIf PM21 = "Feb" Then
            If Feb = True Then FHead21 = Head21
        ElseIf PM21 = "Mar" Then
            If Mar = True Then FHead21 = Head21
        ElseIf PM21 = "Optional" Then
            ' The Optional jumps run forward from Loop2 to Loop31 in order. No label is jumped to
            ' from further down, so the method never revisits a head it has finished.
            GoTo Loop22
        Else : FHead21 = "0.00"
        End If
Loop22:
        If PM22 = "Monthly" Then
            ' A rate of "0" is still written. Monthly gives 0 times VarMonth, and a selected
            ' single month copies "0", so a zero rate is not treated as Optional.
            FHead22 = Val(Head22) * Val(VarMonth)
        ElseIf PM22 = "Apr" Then
            If Apr = True Then FHead22 = Head22
        ElseIf PM22 = "May" Then
            If May = True Then FHead22 = Head22
        ElseIf PM22 = "Jun" Then
            If Jun = True Then FHead22 = Head22
        ElseIf PM22 = "Jul" Then
            If Jul = True Then FHead22 = Head22
        ElseIf PM22 = "Aug" Then
            If Aug = True Then FHead22 = Head22
        ElseIf PM22 = "Sep" Then
            If Sep = True Then FHead22 = Head22
        ElseIf PM22 = "Oct" Then
            If Oct = True Then FHead22 = Head22
        ElseIf PM22 = "Nov" Then
            If Nov = True Then FHead22 = Head22
        ElseIf PM22 = "Dec" Then
            If Dec = True Then FHead22 = Head22
        ElseIf PM22 = "Jan" Then
            If Jan = True Then FHead22 = Head22
        ElseIf PM22 = "Feb" Then
            If Feb = True Then FHead22 = Head22
        ElseIf PM22 = "Mar" Then
            If Mar = True Then FHead22 = Head22
        ElseIf PM22 = "Optional" Then
            GoTo Loop23
        Else : FHead22 = "0.00"
        End If
Loop23:
        If PM23 = "Monthly" Then
            ' Example: VarMonth = "-1" gives the negated rate, so Head23 = "100" gives -100.
            FHead23 = Val(Head23) * Val(VarMonth)
        ElseIf PM23 = "Apr" Then
            If Apr = True Then FHead23 = Head23
        ElseIf PM23 = "May" Then
            If May = True Then FHead23 = Head23
        ElseIf PM23 = "Jun" Then
            If Jun = True Then FHead23 = Head23
        ElseIf PM23 = "Jul" Then
            If Jul = True Then FHead23 = Head23
        ElseIf PM23 = "Aug" Then
            If Aug = True Then FHead23 = Head23
        ElseIf PM23 = "Sep" Then
            If Sep = True Then FHead23 = Head23
        ElseIf PM23 = "Oct" Then
            If Oct = True Then FHead23 = Head23
        ElseIf PM23 = "Nov" Then
            If Nov = True Then FHead23 = Head23
        ElseIf PM23 = "Dec" Then
            If Dec = True Then FHead23 = Head23
        ElseIf PM23 = "Jan" Then
            If Jan = True Then FHead23 = Head23
        ElseIf PM23 = "Feb" Then
            If Feb = True Then FHead23 = Head23
        ElseIf PM23 = "Mar" Then
            If Mar = True Then FHead23 = Head23
        ElseIf PM23 = "Optional" Then
            GoTo Loop24
        Else : FHead23 = "0.00"
        End If
Loop24:
        If PM24 = "Monthly" Then
            FHead24 = Val(Head24) * Val(VarMonth)
        ElseIf PM24 = "Apr" Then
            ' For single-month heads the month test is the only gate. Head24 is written even when
            ' it is empty or not a number, since no Val or CDbl call reads it in this branch.
            If Apr = True Then FHead24 = Head24
        ElseIf PM24 = "May" Then
            If May = True Then FHead24 = Head24
        ElseIf PM24 = "Jun" Then
            If Jun = True Then FHead24 = Head24
        ElseIf PM24 = "Jul" Then
            If Jul = True Then FHead24 = Head24
        ElseIf PM24 = "Aug" Then
            If Aug = True Then FHead24 = Head24
        ElseIf PM24 = "Sep" Then
            If Sep = True Then FHead24 = Head24
        ElseIf PM24 = "Oct" Then
            If Oct = True Then FHead24 = Head24
        ElseIf PM24 = "Nov" Then
            If Nov = True Then FHead24 = Head24
        ElseIf PM24 = "Dec" Then
            If Dec = True Then FHead24 = Head24
        ElseIf PM24 = "Jan" Then
            If Jan = True Then FHead24 = Head24
        ElseIf PM24 = "Feb" Then
            If Feb = True Then FHead24 = Head24
        ElseIf PM24 = "Mar" Then
            If Mar = True Then FHead24 = Head24
        ElseIf PM24 = "Optional" Then
            GoTo Loop25
        Else : FHead24 = "0.00"
        End If
Loop25:
        If PM25 = "Monthly" Then
            ' Example: Head25 = "20" and VarMonth = "11" gives 220. Monthly-Jun on head 03 gives
            ' the same figure for that rate with all months but Jun selected, but here the count
            ' comes from VarMonth alone.
            FHead25 = Val(Head25) * Val(VarMonth)
        ElseIf PM25 = "Apr" Then
            If Apr = True Then FHead25 = Head25
        ElseIf PM25 = "May" Then
            If May = True Then FHead25 = Head25
        ElseIf PM25 = "Jun" Then
            If Jun = True Then FHead25 = Head25
        ElseIf PM25 = "Jul" Then
            If Jul = True Then FHead25 = Head25
        ElseIf PM25 = "Aug" Then
            If Aug = True Then FHead25 = Head25
        ElseIf PM25 = "Sep" Then
            If Sep = True Then FHead25 = Head25
        ElseIf PM25 = "Oct" Then
            If Oct = True Then FHead25 = Head25
        ElseIf PM25 = "Nov" Then
            If Nov = True Then FHead25 = Head25
        ElseIf PM25 = "Dec" Then
            If Dec = True Then FHead25 = Head25
        ElseIf PM25 = "Jan" Then
            If Jan = True Then FHead25 = Head25
        ElseIf PM25 = "Feb" Then
            If Feb = True Then FHead25 = Head25
        ElseIf PM25 = "Mar" Then
            If Mar = True Then FHead25 = Head25
        ElseIf PM25 = "Optional" Then
            GoTo Loop26
        Else : FHead25 = "0.00"
        End If
Loop26:
        If PM26 = "Monthly" Then
            ' Monthly and the single months read different inputs. Monthly reads VarMonth but no
            ' flag, and a single month reads one flag but not VarMonth, so changing VarMonth alone
            ' moves only the Monthly heads.
            FHead26 = Val(Head26) * Val(VarMonth)
        ElseIf PM26 = "Apr" Then
            If Apr = True Then FHead26 = Head26
        ElseIf PM26 = "May" Then
            If May = True Then FHead26 = Head26
        ElseIf PM26 = "Jun" Then
            If Jun = True Then FHead26 = Head26
        ElseIf PM26 = "Jul" Then
            If Jul = True Then FHead26 = Head26
        ElseIf PM26 = "Aug" Then
            If Aug = True Then FHead26 = Head26
        ElseIf PM26 = "Sep" Then
            If Sep = True Then FHead26 = Head26
        ElseIf PM26 = "Oct" Then
            If Oct = True Then FHead26 = Head26
        ElseIf PM26 = "Nov" Then
            If Nov = True Then FHead26 = Head26
        ElseIf PM26 = "Dec" Then
            If Dec = True Then FHead26 = Head26
        ElseIf PM26 = "Jan" Then
            If Jan = True Then FHead26 = Head26
        ElseIf PM26 = "Feb" Then
            If Feb = True Then FHead26 = Head26
        ElseIf PM26 = "Mar" Then
            If Mar = True Then FHead26 = Head26
        ElseIf PM26 = "Optional" Then
            GoTo Loop27
        Else : FHead26 = "0.00"
        End If
Loop27:
        If PM27 = "Monthly" Then
            ' Example: with Head27 = "1000" and VarMonth = "4", switching PM27 from "Monthly" to
            ' "Dec" changes FHead27 from 4000 to 1000 when Dec is selected. When Dec is not
            ' selected FHead27 keeps whatever it held.
            FHead27 = Val(Head27) * Val(VarMonth)
        ElseIf PM27 = "Apr" Then
            If Apr = True Then FHead27 = Head27
        ElseIf PM27 = "May" Then
            If May = True Then FHead27 = Head27
        ElseIf PM27 = "Jun" Then
            If Jun = True Then FHead27 = Head27
        ElseIf PM27 = "Jul" Then
            If Jul = True Then FHead27 = Head27
        ElseIf PM27 = "Aug" Then
            If Aug = True Then FHead27 = Head27
        ElseIf PM27 = "Sep" Then
            If Sep = True Then FHead27 = Head27
        ElseIf PM27 = "Oct" Then
            If Oct = True Then FHead27 = Head27
        ElseIf PM27 = "Nov" Then
            If Nov = True Then FHead27 = Head27
        ElseIf PM27 = "Dec" Then
            If Dec = True Then FHead27 = Head27
        ElseIf PM27 = "Jan" Then
            If Jan = True Then FHead27 = Head27
        ElseIf PM27 = "Feb" Then
            If Feb = True Then FHead27 = Head27
        ElseIf PM27 = "Mar" Then
            If Mar = True Then FHead27 = Head27
        ElseIf PM27 = "Optional" Then
            GoTo Loop28
        Else : FHead27 = "0.00"
        End If
Loop28:
        If PM28 = "Monthly" Then
            ' Example: Head28 = "12.5" and VarMonth = "8" gives 100.
            FHead28 = Val(Head28) * Val(VarMonth)
        ElseIf PM28 = "Apr" Then
            If Apr = True Then FHead28 = Head28
        ElseIf PM28 = "May" Then
            If May = True Then FHead28 = Head28
        ElseIf PM28 = "Jun" Then
            If Jun = True Then FHead28 = Head28
        ElseIf PM28 = "Jul" Then
            If Jul = True Then FHead28 = Head28
        ElseIf PM28 = "Aug" Then
            If Aug = True Then FHead28 = Head28
        ElseIf PM28 = "Sep" Then
            If Sep = True Then FHead28 = Head28
        ElseIf PM28 = "Oct" Then
            If Oct = True Then FHead28 = Head28
        ElseIf PM28 = "Nov" Then
            ' Example: PM28 = "Nov" with Nov selected and Head28 = "2200" gives 2200 whatever
            ' VarMonth holds, even "0".
            If Nov = True Then FHead28 = Head28
        ElseIf PM28 = "Dec" Then
            If Dec = True Then FHead28 = Head28
        ElseIf PM28 = "Jan" Then
            If Jan = True Then FHead28 = Head28
        ElseIf PM28 = "Feb" Then
            If Feb = True Then FHead28 = Head28
        ElseIf PM28 = "Mar" Then
            If Mar = True Then FHead28 = Head28
        ElseIf PM28 = "Optional" Then
            GoTo Loop29
        Else : FHead28 = "0.00"
        End If
Loop29:
        If PM29 = "Monthly" Then
            ' Example: Head29 = "60" and VarMonth = "9" gives 540, the same product form used by
            ' every Monthly head from 01 to 30.
            FHead29 = Val(Head29) * Val(VarMonth)
        ElseIf PM29 = "Apr" Then
            If Apr = True Then FHead29 = Head29
        ElseIf PM29 = "May" Then
            If May = True Then FHead29 = Head29
        ElseIf PM29 = "Jun" Then
            If Jun = True Then FHead29 = Head29
        ElseIf PM29 = "Jul" Then
            If Jul = True Then FHead29 = Head29
        ElseIf PM29 = "Aug" Then
            If Aug = True Then FHead29 = Head29
        ElseIf PM29 = "Sep" Then
            If Sep = True Then FHead29 = Head29
        ElseIf PM29 = "Oct" Then
            If Oct = True Then FHead29 = Head29
        ElseIf PM29 = "Nov" Then
            If Nov = True Then FHead29 = Head29
        ElseIf PM29 = "Dec" Then
            If Dec = True Then FHead29 = Head29
        ElseIf PM29 = "Jan" Then
            If Jan = True Then FHead29 = Head29
        ElseIf PM29 = "Feb" Then
            If Feb = True Then FHead29 = Head29
        ElseIf PM29 = "Mar" Then
            If Mar = True Then FHead29 = Head29
        ElseIf PM29 = "Optional" Then
            ' Optional on head 29 jumps to Loop30, so head 30 is still evaluated. Only head 30's
            ' own Optional goes straight to the fine step.
            GoTo Loop30
        Else : FHead29 = "0.00"
        End If
Loop30:
        If PM30 = "Monthly" Then
            ' Head 30 is the last head, and its Monthly branch uses the same Val product. Example:
            ' Head30 = "500" and VarMonth = "5" gives 2500.
            FHead30 = Val(Head30) * Val(VarMonth)
        ElseIf PM30 = "Apr" Then
            If Apr = True Then FHead30 = Head30
        ElseIf PM30 = "May" Then
            If May = True Then FHead30 = Head30
        ElseIf PM30 = "Jun" Then
            If Jun = True Then FHead30 = Head30
        ElseIf PM30 = "Jul" Then
            If Jul = True Then FHead30 = Head30
        ElseIf PM30 = "Aug" Then
            If Aug = True Then FHead30 = Head30
        ElseIf PM30 = "Sep" Then
            If Sep = True Then FHead30 = Head30
        ElseIf PM30 = "Oct" Then
            If Oct = True Then FHead30 = Head30
        ElseIf PM30 = "Nov" Then
            If Nov = True Then FHead30 = Head30
        ElseIf PM30 = "Dec" Then
            If Dec = True Then FHead30 = Head30
        ElseIf PM30 = "Jan" Then
            If Jan = True Then FHead30 = Head30
        ElseIf PM30 = "Feb" Then
            If Feb = True Then FHead30 = Head30
        ElseIf PM30 = "Mar" Then
            ' Mar is the last month tested for head 30. Whichever branch runs, control then
            ' reaches Loop31.
            If Mar = True Then FHead30 = Head30
        ElseIf PM30 = "Optional" Then
            ' Optional on the last head jumps straight to the fine step and leaves FHead30 as it
            ' was.
            GoTo Loop31
        Else : FHead30 = "0.00"
        End If
' No branch above leaves the method early, so every path reaches this label. The late-fine step
' therefore runs once per call, after all thirty heads have been settled.
Loop31:
        ' The late-fine call is the last statement, so all thirty heads are settled before it
        ' starts. Placed above any head block, it would run before that head had been written in
        ' this call.
        FeeLateFineNew()
    End Sub

End Class
