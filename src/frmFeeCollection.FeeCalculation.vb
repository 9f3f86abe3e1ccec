Imports System.Data.SqlClient

Partial Public Class frmFeeCollection
    Inherits Form

    ''' <summary>
    ''' Sets each of the thirty head boxes from that head's schedule label, the month flags Apr to
    ''' Mar and the month count in varMonth, then works out late fines. Each head is decided on its
    ''' own, and no head's result feeds another head in this method. Labels are compared as exact
    ''' text in Apr-to-Mar order, and the first match wins.
    ''' </summary>
    Private Sub FeeCalculation()
        ' None of the thirty chains assigns the month flags or varMonth, so every head sees the
        ' same values no matter how many heads run before it. Each test compares the whole label
        ' with one fixed string, so a label can meet at most one arm, and reordering the arms of a
        ' head would change none of its results.
        If lblPM01.Text = "Monthly" Then
            ' A monthly head is charged once for each month being paid, using the count in
            ' varMonth rather than the month flags. Val reads only the leading number and gives 0
            ' for text it cannot read, so an empty varMonth makes the charge 0. For example, a
            ' Head01 of 450 with varMonth of 3 gives 1350. The product is written without fixed
            ' decimals, so the box shows 1350, not 1350.00.
            txtHead01.Text = Val(Head01) * Val(varMonth)
            ' In this method ServiceCharge is set only when head 01 is Monthly, as months paid
            ' times ServiceChargeRs. For example, 3 months at 20 gives 60. Every other schedule on
            ' head 01, including a fixed month or "Optional", leaves ServiceCharge as it was.
            ServiceCharge = Val(varMonth) * Val(ServiceChargeRs)
        ElseIf lblPM01.Text = "Apr" Then
            ' A head billed in one fixed month is charged its amount once, and only when that
            ' month is among the months being paid. The amount is copied as it is, not multiplied
            ' by varMonth. When that month is not being paid, this branch does not touch the box,
            ' so it keeps the text it already had.
            If Apr = True Then
                ' Head01 goes into the box as it stands, with no Val and no arithmetic, so the box
                ' takes Head01's own form. If Head01 holds "450.00", this arm shows "450.00",
                ' whereas the Monthly arm with one month would show the product 450.
                txtHead01.Text = Head01
            End If
        ElseIf lblPM01.Text = "May" Then
            If May = True Then
                ' Only the May flag is read here, never varMonth. For example, a Head01 of 600
                ' with five months paid, May among them, still gives 600 rather than 3000.
                txtHead01.Text = Head01
            End If
        ElseIf lblPM01.Text = "Jun" Then
            If Jun = True Then
                txtHead01.Text = Head01
            End If
        ElseIf lblPM01.Text = "Jul" Then
            ' The label and the flag must agree: the label must read exactly "Jul" and the Jul
            ' flag must be True. A label of "July" matches no month arm at all, so it ends in the
            ' final Else with "0.00".
            If Jul = True Then
                txtHead01.Text = Head01
            End If
        ElseIf lblPM01.Text = "Aug" Then
            If Aug = True Then
                txtHead01.Text = Head01
            End If
        ElseIf lblPM01.Text = "Sep" Then
            If Sep = True Then
                ' For a Head01 of 1200 labelled "Sep" and a payment covering Aug, Sep and Oct, the
                ' box becomes 1200 once, because this arm never looks at the Aug or Oct flags.
                txtHead01.Text = Head01
            End If
        ElseIf lblPM01.Text = "Oct" Then
            If Oct = True Then
                txtHead01.Text = Head01
            End If
        ElseIf lblPM01.Text = "Nov" Then
            If Nov = True Then
                txtHead01.Text = Head01
            End If
        ElseIf lblPM01.Text = "Dec" Then
            If Dec = True Then
                ' Dec is followed by Jan, Feb and Mar, keeping the Apr-to-Mar year. Only the flag
                ' named by the label is read, so how the paid months fall across the turn of the
                ' year has no effect on head 01.
                txtHead01.Text = Head01
            End If
        ElseIf lblPM01.Text = "Jan" Then
            If Jan = True Then
                txtHead01.Text = Head01
            End If
        ElseIf lblPM01.Text = "Feb" Then
            If Feb = True Then
                txtHead01.Text = Head01
            End If
        ElseIf lblPM01.Text = "Mar" Then
            If Mar = True Then
                ' If Head01 is empty text and Mar is paid, the copy leaves the box empty rather
                ' than "0.00", since no Val and no default is applied on this path.
                txtHead01.Text = Head01
            End If
        ElseIf lblPM01.Text = "Optional" Then
            'Do nothing
        Else
            ' Any label text not matched above gives "0.00", including an empty label. A
            ' multi-month schedule such as "Apr-Jul-Sep" or "Monthly-Jun" on head 01 also lands
            ' here, because only head 02 and head 03 recognise those. An "Optional" label is
            ' caught just above and left alone, so an amount typed into the box survives this
            ' pass.
            txtHead01.Text = "0.00"
        End If

        ' Head 02 accepts the widest range of labels in this method: "Monthly", the twelve single
        ' months, "Optional" and five multi-month sets. Every other head sends those five sets to
        ' its final Else.
        If lblPM02.Text = "Monthly" Then
            ' This is the same product as head 01's, but with Head02. For example, a Head02 of
            ' 250.25 over 2 months gives 500.5, and the box shows "500.5".
            txtHead02.Text = Val(Head02) * Val(varMonth)
        ElseIf lblPM02.Text = "Apr" Then
            If Apr = True Then
                ' "Apr" and "Apr-Jul-Sep" are different strings, so a head 02 on the set reaches
                ' the set arm further down and never this one. Here a paid Apr copies Head02 once.
                txtHead02.Text = Head02
            End If
        ElseIf lblPM02.Text = "May" Then
            If May = True Then
                txtHead02.Text = Head02
            End If
        ElseIf lblPM02.Text = "Jun" Then
            If Jun = True Then
                txtHead02.Text = Head02
            End If
        ElseIf lblPM02.Text = "Jul" Then
            If Jul = True Then
                txtHead02.Text = Head02
            End If
        ElseIf lblPM02.Text = "Aug" Then
            If Aug = True Then
                txtHead02.Text = Head02
            End If
        ElseIf lblPM02.Text = "Sep" Then
            If Sep = True Then
                txtHead02.Text = Head02
            End If
        ElseIf lblPM02.Text = "Oct" Then
            If Oct = True Then
                txtHead02.Text = Head02
            End If
        ElseIf lblPM02.Text = "Nov" Then
            If Nov = True Then
                txtHead02.Text = Head02
            End If
        ElseIf lblPM02.Text = "Dec" Then
            If Dec = True Then
                txtHead02.Text = Head02
            End If
        ElseIf lblPM02.Text = "Jan" Then
            If Jan = True Then
                txtHead02.Text = Head02
            End If
        ElseIf lblPM02.Text = "Feb" Then
            If Feb = True Then
                txtHead02.Text = Head02
            End If
        ElseIf lblPM02.Text = "Mar" Then
            If Mar = True Then
                ' A paid Mar can charge head 02 through four labels: "Mar", "Aug-Dec-Mar",
                ' "Jun-Sep-Dec-Mar" and "Sep-Mar". Under this plain "Mar" label the amount is
                ' always a straight copy of Head02 and never a Val sum.
                txtHead02.Text = Head02
            End If
        ElseIf lblPM02.Text = "Optional" Then
            'Do nothing
        ElseIf lblPM02.Text = "Apr-Jul-Sep" Then
            ' The box is cleared before the paid months are summed, so Val reads it as 0 when the
            ' first month of the set is not being paid. Without this, a later month would be added
            ' onto whatever the box already held. If none of Apr, Jul or Sep is paid, the box ends
            ' up empty rather than "0.00".
            txtHead02.Text = ""
            ' Apr is the first month of this set, and Jul and Sep add to it. The pattern only
            ' works because the clear above runs first.
            If Apr = True Then
                ' Apr copies Head02 in its own form, and each later paid month in the set replaces
                ' that text with a Val sum. If Head02 holds "500.00", the box shows "500.00" with
                ' only Apr paid, but 1000 once Jul is also paid.
                txtHead02.Text = Head02
            End If
            If Jul = True Then
                ' Val turns the running text back into a number, so each paid month adds one more
                ' Head02. For example, a Head02 of 500 with Apr and Sep paid gives 500 and then
                ' 1000. With only Jul and Sep paid it is Val("") + 500 and then + 500, which is
                ' again 1000.
                txtHead02.Text = Val(txtHead02.Text) + Head02
            End If
            ' Sep is the last month of this set, so after it the box holds one Head02 for each of
            ' Apr, Jul and Sep that is paid. All three paid with a Head02 of 500 gives 1500.
            If Sep = True Then
                txtHead02.Text = Val(txtHead02.Text) + Head02
            End If
        ElseIf lblPM02.Text = "Jul-Nov-Feb" Then
            ' "Jul-Nov-Feb" clears and sums in the same way as "Apr-Jul-Sep", with Jul as the
            ' starting month. For example, a Head02 of 800 with Nov and Feb paid but not Jul gives
            ' Val("") + 800 = 800, and then 1600.
            txtHead02.Text = ""
            If Jul = True Then
                txtHead02.Text = Head02
            End If
            ' Nov adds to whatever Jul left behind. That is either Head02 or the empty text from
            ' the clear, and Val reads the empty text as 0.
            If Nov = True Then
                txtHead02.Text = Val(txtHead02.Text) + Head02
            End If
            If Feb = True Then
                ' With Jul, Nov and Feb all paid and a Head02 of 800, the box ends at 2400.
                txtHead02.Text = Val(txtHead02.Text) + Head02
            End If
        ElseIf lblPM02.Text = "Aug-Dec-Mar" Then
            ' "Aug-Dec-Mar" starts from Aug. Paying Aug and Mar but not Dec with a Head02 of 700
            ' gives 700 and then 1400, and the Dec step is skipped.
            txtHead02.Text = ""
            If Aug = True Then
                txtHead02.Text = Head02
            End If
            ' With Aug unpaid and Dec paid, Dec is the first month to add. Val("") + Head02 then
            ' gives one Head02, the same amount as if Dec had started the set.
            If Dec = True Then
                txtHead02.Text = Val(txtHead02.Text) + Head02
            End If
            If Mar = True Then
                txtHead02.Text = Val(txtHead02.Text) + Head02
            End If
        ElseIf lblPM02.Text = "Jun-Sep-Dec-Mar" Then
            ' At most four charges are added. For example, a Head02 of 500 with Jun, Sep, Dec and
            ' Mar all paid gives 2000.
            txtHead02.Text = ""
            If Jun = True Then
                ' Jun starts "Jun-Sep-Dec-Mar". With a Head02 of 500 and only Dec and Mar paid,
                ' the box goes from "" to 500 and then to 1000.
                txtHead02.Text = Head02
            End If
            If Sep = True Then
                ' Sep adds one Head02 to Jun's result, so a Head02 of 500 with Jun and Sep paid
                ' gives 1000.
                txtHead02.Text = Val(txtHead02.Text) + Head02
            End If
            If Dec = True Then
                ' Dec adds on top of whatever Jun and Sep produced. With Jun and Dec paid but not
                ' Sep, a Head02 of 500 gives 500 and then 1000.
                txtHead02.Text = Val(txtHead02.Text) + Head02
            End If
            If Mar = True Then
                txtHead02.Text = Val(txtHead02.Text) + Head02
            End If
        ElseIf lblPM02.Text = "Sep-Mar" Then
            ' At most two charges are added. For example, a Head02 of 500 with both Sep and Mar
            ' paid gives 1000.
            txtHead02.Text = ""
            If Sep = True Then
                ' Sep starts "Sep-Mar". With only Sep paid, the box shows Head02 copied as it is,
                ' not a Val result, because no addition takes place.
                txtHead02.Text = Head02
            End If
            If Mar = True Then
                ' With only Mar paid, the box gets Val("") + Head02. A Head02 of 500 therefore
                ' gives 500, reached through the sum rather than the copy.
                txtHead02.Text = Val(txtHead02.Text) + Head02
            End If
        Else
            ' As with head 01, any unmatched label gives "0.00". "Monthly-Jun" is not recognised
            ' for head 02, so it charges nothing here.
            txtHead02.Text = "0.00"
        End If

        ' With a Head03 of 200 and Jun, Jul, Aug and Sep paid while varMonth is 4, "Monthly" gives
        ' 800 but "Monthly-Jun" gives 600. The second label never sees the Jun payment, and it
        ' never reads varMonth.
        If lblPM03.Text = "Monthly" Then
            ' A varMonth of "2.5" is read as 2.5 and is not rounded, so a Head03 of 400 gives
            ' 1000.
            txtHead03.Text = Val(Head03) * Val(varMonth)
        ElseIf lblPM03.Text = "Monthly-Jun" Then
            ' "Monthly-Jun" charges one Head03 for each paid month except Jun. It counts the month
            ' flags, not varMonth. For example, paying Apr, May and Jun with a Head03 of 300 gives
            ' 600. The box is cleared first for the same reason as in head 02's multi-month
            ' schedules, and it stays empty when only Jun, or no month, is paid.
            txtHead03.Text = ""
            ' Only Apr assigns the amount directly, and every later month adds to the running
            ' value. This holds even when Apr is not paid, because the box was just cleared.
            If Apr = True Then
                ' When Apr is the only paid month, the box shows Head03 copied as it is. Once any
                ' later month is also paid, a Val sum replaces that text.
                txtHead03.Text = Head03
            End If
            ' With Apr unpaid, May adds to Val("") = 0. Paying only May with a Head03 of 300
            ' therefore gives 300.
            If May = True Then
                txtHead03.Text = Val(txtHead03.Text) + Head03
            End If
            ' No step tests the Jun flag between May and Jul, and that gap is what keeps June out
            ' of the running sum.
            If Jul = True Then
                txtHead03.Text = Val(txtHead03.Text) + Head03
            End If
            If Aug = True Then
                txtHead03.Text = Val(txtHead03.Text) + Head03
            End If
            If Sep = True Then
                ' Each month from Aug to Mar adds one Head03 when paid. With a Head03 of 250 and
                ' only Sep, Oct and Nov paid, the box goes to 250, then 500, then 750.
                txtHead03.Text = Val(txtHead03.Text) + Head03
            End If
            If Oct = True Then
                txtHead03.Text = Val(txtHead03.Text) + Head03
            End If
            If Nov = True Then
                txtHead03.Text = Val(txtHead03.Text) + Head03
            End If
            If Dec = True Then
                txtHead03.Text = Val(txtHead03.Text) + Head03
            End If
            ' Jan, Feb and Mar come after Dec to keep the Apr-to-Mar order. Since these steps only
            ' add, the order of the months has no bearing on the final total.
            If Jan = True Then
                txtHead03.Text = Val(txtHead03.Text) + Head03
            End If
            If Feb = True Then
                txtHead03.Text = Val(txtHead03.Text) + Head03
            End If
            If Mar = True Then
                ' With all eleven months other than Jun paid and a Head03 of 300, the box ends at
                ' 3300, the most this arm can reach for that amount.
                txtHead03.Text = Val(txtHead03.Text) + Head03
            End If
        ElseIf lblPM03.Text = "Apr" Then
            If Apr = True Then
                ' Under "Apr", head 03 gets one Head03 when Apr is paid. Under "Monthly-Jun", a
                ' paid Apr is only the first of up to eleven charges.
                txtHead03.Text = Head03
            End If
        ElseIf lblPM03.Text = "May" Then
            If May = True Then
                txtHead03.Text = Head03
            End If
        ElseIf lblPM03.Text = "Jun" Then
            If Jun = True Then
                ' Jun is the one month that this label and "Monthly-Jun" treat in opposite ways.
                ' With only Jun paid and a Head03 of 300, "Jun" gives 300, while "Monthly-Jun"
                ' leaves the box empty.
                txtHead03.Text = Head03
            End If
        ElseIf lblPM03.Text = "Jul" Then
            If Jul = True Then
                txtHead03.Text = Head03
            End If
        ElseIf lblPM03.Text = "Aug" Then
            If Aug = True Then
                txtHead03.Text = Head03
            End If
        ElseIf lblPM03.Text = "Sep" Then
            If Sep = True Then
                txtHead03.Text = Head03
            End If
        ElseIf lblPM03.Text = "Oct" Then
            If Oct = True Then
                txtHead03.Text = Head03
            End If
        ElseIf lblPM03.Text = "Nov" Then
            If Nov = True Then
                txtHead03.Text = Head03
            End If
        ElseIf lblPM03.Text = "Dec" Then
            If Dec = True Then
                txtHead03.Text = Head03
            End If
        ElseIf lblPM03.Text = "Jan" Then
            If Jan = True Then
                txtHead03.Text = Head03
            End If
        ElseIf lblPM03.Text = "Feb" Then
            If Feb = True Then
                txtHead03.Text = Head03
            End If
        ElseIf lblPM03.Text = "Mar" Then
            If Mar = True Then
                txtHead03.Text = Head03
            End If
        ElseIf lblPM03.Text = "Optional" Then
            'Do nothing
        Else
            ' Head 03 does not recognise head 02's multi-month schedules, so a label such as
            ' "Apr-Jul-Sep" lands here and charges nothing.
            txtHead03.Text = "0.00"
        End If

        ' Heads 04 to 30 follow the same rules as head 01, but without the service charge and
        ' without any multi-month schedule. Monthly multiplies by varMonth, a single month charges
        ' once when paid, "Optional" is left alone, and anything else gives "0.00".
        If lblPM04.Text = "Monthly" Then
            ' Heads 04 to 30 each read only their own label, amount and box, plus the shared month
            ' flags and varMonth. A change to one of these chains therefore touches only that
            ' head. For example, a Head04 of 75 over 4 months gives 300.
            txtHead04.Text = Val(Head04) * Val(varMonth)
        ElseIf lblPM04.Text = "Apr" Then
            If Apr = True Then
                ' With head 04 on "Apr" and Apr paid, the box gets Head04 once. The arms for later
                ' months are not reached, so no other paid month can add to it.
                txtHead04.Text = Head04
            End If
        ElseIf lblPM04.Text = "May" Then
            If May = True Then
                txtHead04.Text = Head04
            End If
        ElseIf lblPM04.Text = "Jun" Then
            If Jun = True Then
                txtHead04.Text = Head04
            End If
        ElseIf lblPM04.Text = "Jul" Then
            If Jul = True Then
                txtHead04.Text = Head04
            End If
        ElseIf lblPM04.Text = "Aug" Then
            If Aug = True Then
                txtHead04.Text = Head04
            End If
        ElseIf lblPM04.Text = "Sep" Then
            If Sep = True Then
                txtHead04.Text = Head04
            End If
        ElseIf lblPM04.Text = "Oct" Then
            If Oct = True Then
                txtHead04.Text = Head04
            End If
        ElseIf lblPM04.Text = "Nov" Then
            If Nov = True Then
                txtHead04.Text = Head04
            End If
        ElseIf lblPM04.Text = "Dec" Then
            If Dec = True Then
                txtHead04.Text = Head04
            End If
        ElseIf lblPM04.Text = "Jan" Then
            If Jan = True Then
                txtHead04.Text = Head04
            End If
        ElseIf lblPM04.Text = "Feb" Then
            If Feb = True Then
                txtHead04.Text = Head04
            End If
        ElseIf lblPM04.Text = "Mar" Then
            If Mar = True Then
                txtHead04.Text = Head04
            End If
        ElseIf lblPM04.Text = "Optional" Then
            'Do nothing
        Else
            ' A label of "April" does not equal "Apr", and neither does " Apr" with a leading
            ' space, so both end here with "0.00" for head 04.
            txtHead04.Text = "0.00"
        End If

        If lblPM05.Text = "Monthly" Then
            ' A varMonth of "0" makes this product 0, which the box shows as "0". An unmatched
            ' label instead shows "0.00", so the two cases can be told apart in the box.
            txtHead05.Text = Val(Head05) * Val(varMonth)
        ElseIf lblPM05.Text = "Apr" Then
            If Apr = True Then
                txtHead05.Text = Head05
            End If
        ElseIf lblPM05.Text = "May" Then
            If May = True Then
                ' A Head05 of 350 labelled "May", with Apr and May paid and varMonth 2, gives 350
                ' once. Only a "Monthly" label would give 700.
                txtHead05.Text = Head05
            End If
        ElseIf lblPM05.Text = "Jun" Then
            If Jun = True Then
                txtHead05.Text = Head05
            End If
        ElseIf lblPM05.Text = "Jul" Then
            If Jul = True Then
                txtHead05.Text = Head05
            End If
        ElseIf lblPM05.Text = "Aug" Then
            If Aug = True Then
                txtHead05.Text = Head05
            End If
        ElseIf lblPM05.Text = "Sep" Then
            If Sep = True Then
                txtHead05.Text = Head05
            End If
        ElseIf lblPM05.Text = "Oct" Then
            If Oct = True Then
                txtHead05.Text = Head05
            End If
        ElseIf lblPM05.Text = "Nov" Then
            If Nov = True Then
                txtHead05.Text = Head05
            End If
        ElseIf lblPM05.Text = "Dec" Then
            If Dec = True Then
                txtHead05.Text = Head05
            End If
        ElseIf lblPM05.Text = "Jan" Then
            If Jan = True Then
                txtHead05.Text = Head05
            End If
        ElseIf lblPM05.Text = "Feb" Then
            If Feb = True Then
                txtHead05.Text = Head05
            End If
        ElseIf lblPM05.Text = "Mar" Then
            If Mar = True Then
                txtHead05.Text = Head05
            End If
        ElseIf lblPM05.Text = "Optional" Then
            'Do nothing
        Else
            txtHead05.Text = "0.00"
        End If

        If lblPM06.Text = "Monthly" Then
            ' Val skips leading spaces, so a varMonth of " 2" counts as 2, and a Head06 of 125
            ' gives 250.
            txtHead06.Text = Val(Head06) * Val(varMonth)
        ElseIf lblPM06.Text = "Apr" Then
            If Apr = True Then
                txtHead06.Text = Head06
            End If
        ElseIf lblPM06.Text = "May" Then
            If May = True Then
                txtHead06.Text = Head06
            End If
        ElseIf lblPM06.Text = "Jun" Then
            If Jun = True Then
                txtHead06.Text = Head06
            End If
        ElseIf lblPM06.Text = "Jul" Then
            If Jul = True Then
                txtHead06.Text = Head06
            End If
        ElseIf lblPM06.Text = "Aug" Then
            If Aug = True Then
                txtHead06.Text = Head06
            End If
        ElseIf lblPM06.Text = "Sep" Then
            If Sep = True Then
                txtHead06.Text = Head06
            End If
        ElseIf lblPM06.Text = "Oct" Then
            If Oct = True Then
                txtHead06.Text = Head06
            End If
        ElseIf lblPM06.Text = "Nov" Then
            If Nov = True Then
                txtHead06.Text = Head06
            End If
        ElseIf lblPM06.Text = "Dec" Then
            If Dec = True Then
                txtHead06.Text = Head06
            End If
        ElseIf lblPM06.Text = "Jan" Then
            If Jan = True Then
                txtHead06.Text = Head06
            End If
        ElseIf lblPM06.Text = "Feb" Then
            If Feb = True Then
                txtHead06.Text = Head06
            End If
        ElseIf lblPM06.Text = "Mar" Then
            If Mar = True Then
                txtHead06.Text = Head06
            End If
        ElseIf lblPM06.Text = "Optional" Then
            'Do nothing
        Else
            ' A head 06 left on a set label such as "Apr-Jul-Sep" gets "0.00" here even when those
            ' months are paid. A Head06 of 500 with Apr paid still shows "0.00".
            txtHead06.Text = "0.00"
        End If

        If lblPM07.Text = "Monthly" Then
            ' An empty Head07 makes Val give 0, so a "Monthly" head 07 shows "0" for any month
            ' count.
            txtHead07.Text = Val(Head07) * Val(varMonth)
        ElseIf lblPM07.Text = "Apr" Then
            If Apr = True Then
                txtHead07.Text = Head07
            End If
        ElseIf lblPM07.Text = "May" Then
            If May = True Then
                txtHead07.Text = Head07
            End If
        ElseIf lblPM07.Text = "Jun" Then
            If Jun = True Then
                txtHead07.Text = Head07
            End If
        ElseIf lblPM07.Text = "Jul" Then
            If Jul = True Then
                txtHead07.Text = Head07
            End If
        ElseIf lblPM07.Text = "Aug" Then
            If Aug = True Then
                txtHead07.Text = Head07
            End If
        ElseIf lblPM07.Text = "Sep" Then
            If Sep = True Then
                txtHead07.Text = Head07
            End If
        ElseIf lblPM07.Text = "Oct" Then
            If Oct = True Then
                txtHead07.Text = Head07
            End If
        ElseIf lblPM07.Text = "Nov" Then
            If Nov = True Then
                txtHead07.Text = Head07
            End If
        ElseIf lblPM07.Text = "Dec" Then
            If Dec = True Then
                txtHead07.Text = Head07
            End If
        ElseIf lblPM07.Text = "Jan" Then
            If Jan = True Then
                txtHead07.Text = Head07
            End If
        ElseIf lblPM07.Text = "Feb" Then
            If Feb = True Then
                txtHead07.Text = Head07
            End If
        ElseIf lblPM07.Text = "Mar" Then
            If Mar = True Then
                txtHead07.Text = Head07
            End If
        ElseIf lblPM07.Text = "Optional" Then
            'Do nothing
        Else
            ' "Monthly-Jun" is matched only on head 03, so on head 07 it ends here. A Head07 of
            ' 300 with three months paid shows "0.00", not a sum.
            txtHead07.Text = "0.00"
        End If

        If lblPM08.Text = "Monthly" Then
            ' Month flags play no part in a Monthly head. With varMonth "2" and no flag set, a
            ' Head08 of 90 still gives 180.
            txtHead08.Text = Val(Head08) * Val(varMonth)
        ElseIf lblPM08.Text = "Apr" Then
            If Apr = True Then
                txtHead08.Text = Head08
            End If
        ElseIf lblPM08.Text = "May" Then
            If May = True Then
                txtHead08.Text = Head08
            End If
        ElseIf lblPM08.Text = "Jun" Then
            If Jun = True Then
                txtHead08.Text = Head08
            End If
        ElseIf lblPM08.Text = "Jul" Then
            If Jul = True Then
                txtHead08.Text = Head08
            End If
        ElseIf lblPM08.Text = "Aug" Then
            ' Whether head 08 is charged under "Aug" depends on the Aug flag alone. A varMonth of
            ' 4 with Aug unset leaves the box untouched.
            If Aug = True Then
                txtHead08.Text = Head08
            End If
        ElseIf lblPM08.Text = "Sep" Then
            If Sep = True Then
                txtHead08.Text = Head08
            End If
        ElseIf lblPM08.Text = "Oct" Then
            If Oct = True Then
                txtHead08.Text = Head08
            End If
        ElseIf lblPM08.Text = "Nov" Then
            If Nov = True Then
                txtHead08.Text = Head08
            End If
        ElseIf lblPM08.Text = "Dec" Then
            If Dec = True Then
                txtHead08.Text = Head08
            End If
        ElseIf lblPM08.Text = "Jan" Then
            If Jan = True Then
                txtHead08.Text = Head08
            End If
        ElseIf lblPM08.Text = "Feb" Then
            If Feb = True Then
                txtHead08.Text = Head08
            End If
        ElseIf lblPM08.Text = "Mar" Then
            If Mar = True Then
                txtHead08.Text = Head08
            End If
        ElseIf lblPM08.Text = "Optional" Then
            'Do nothing
        Else
            txtHead08.Text = "0.00"
        End If

        If lblPM09.Text = "Monthly" Then
            ' Twelve months with a Head09 of 150 give 1800. The product grows with varMonth, and
            ' this method applies no limit to it.
            txtHead09.Text = Val(Head09) * Val(varMonth)
        ElseIf lblPM09.Text = "Apr" Then
            If Apr = True Then
                txtHead09.Text = Head09
            End If
        ElseIf lblPM09.Text = "May" Then
            If May = True Then
                ' For a Head09 of 420 labelled "May", a payment of Apr to Jun gives 420 once,
                ' while a payment of Jun to Aug leaves the box as it was.
                txtHead09.Text = Head09
            End If
        ElseIf lblPM09.Text = "Jun" Then
            If Jun = True Then
                txtHead09.Text = Head09
            End If
        ElseIf lblPM09.Text = "Jul" Then
            If Jul = True Then
                txtHead09.Text = Head09
            End If
        ElseIf lblPM09.Text = "Aug" Then
            If Aug = True Then
                txtHead09.Text = Head09
            End If
        ElseIf lblPM09.Text = "Sep" Then
            If Sep = True Then
                txtHead09.Text = Head09
            End If
        ElseIf lblPM09.Text = "Oct" Then
            If Oct = True Then
                txtHead09.Text = Head09
            End If
        ElseIf lblPM09.Text = "Nov" Then
            If Nov = True Then
                txtHead09.Text = Head09
            End If
        ElseIf lblPM09.Text = "Dec" Then
            If Dec = True Then
                txtHead09.Text = Head09
            End If
        ElseIf lblPM09.Text = "Jan" Then
            If Jan = True Then
                txtHead09.Text = Head09
            End If
        ElseIf lblPM09.Text = "Feb" Then
            If Feb = True Then
                txtHead09.Text = Head09
            End If
        ElseIf lblPM09.Text = "Mar" Then
            If Mar = True Then
                txtHead09.Text = Head09
            End If
        ElseIf lblPM09.Text = "Optional" Then
            'Do nothing
        Else
            txtHead09.Text = "0.00"
        End If

        If lblPM10.Text = "Monthly" Then
            ' A Head10 of 99.5 over 2 months gives 199. The halves add up to a whole number, so
            ' the box shows no decimals at all.
            txtHead10.Text = Val(Head10) * Val(varMonth)
        ElseIf lblPM10.Text = "Apr" Then
            If Apr = True Then
                txtHead10.Text = Head10
            End If
        ElseIf lblPM10.Text = "May" Then
            If May = True Then
                txtHead10.Text = Head10
            End If
        ElseIf lblPM10.Text = "Jun" Then
            If Jun = True Then
                txtHead10.Text = Head10
            End If
        ElseIf lblPM10.Text = "Jul" Then
            If Jul = True Then
                txtHead10.Text = Head10
            End If
        ElseIf lblPM10.Text = "Aug" Then
            If Aug = True Then
                txtHead10.Text = Head10
            End If
        ElseIf lblPM10.Text = "Sep" Then
            If Sep = True Then
                txtHead10.Text = Head10
            End If
        ElseIf lblPM10.Text = "Oct" Then
            If Oct = True Then
                ' A Head10 of 350 labelled "Oct" with Oct paid gives 350, even when the same
                ' payment also covers Sep and Nov.
                txtHead10.Text = Head10
            End If
        ElseIf lblPM10.Text = "Nov" Then
            If Nov = True Then
                txtHead10.Text = Head10
            End If
        ElseIf lblPM10.Text = "Dec" Then
            If Dec = True Then
                txtHead10.Text = Head10
            End If
        ElseIf lblPM10.Text = "Jan" Then
            If Jan = True Then
                txtHead10.Text = Head10
            End If
        ElseIf lblPM10.Text = "Feb" Then
            If Feb = True Then
                txtHead10.Text = Head10
            End If
        ElseIf lblPM10.Text = "Mar" Then
            If Mar = True Then
                txtHead10.Text = Head10
            End If
        ElseIf lblPM10.Text = "Optional" Then
            'Do nothing
        Else
            txtHead10.Text = "0.00"
        End If

        If lblPM11.Text = "Monthly" Then
            ' Val reads a decimal point in Head11, so "120.75" over 4 months gives 483.
            txtHead11.Text = Val(Head11) * Val(varMonth)
        ElseIf lblPM11.Text = "Apr" Then
            If Apr = True Then
                txtHead11.Text = Head11
            End If
        ElseIf lblPM11.Text = "May" Then
            If May = True Then
                txtHead11.Text = Head11
            End If
        ElseIf lblPM11.Text = "Jun" Then
            If Jun = True Then
                txtHead11.Text = Head11
            End If
        ElseIf lblPM11.Text = "Jul" Then
            If Jul = True Then
                txtHead11.Text = Head11
            End If
        ElseIf lblPM11.Text = "Aug" Then
            If Aug = True Then
                txtHead11.Text = Head11
            End If
        ElseIf lblPM11.Text = "Sep" Then
            If Sep = True Then
                txtHead11.Text = Head11
            End If
        ElseIf lblPM11.Text = "Oct" Then
            If Oct = True Then
                txtHead11.Text = Head11
            End If
        ElseIf lblPM11.Text = "Nov" Then
            If Nov = True Then
                ' Under "Nov", a Head11 of 900 is charged once when Nov is paid, regardless of
                ' whether varMonth is 1 or 6.
                txtHead11.Text = Head11
            End If
        ElseIf lblPM11.Text = "Dec" Then
            If Dec = True Then
                txtHead11.Text = Head11
            End If
        ElseIf lblPM11.Text = "Jan" Then
            If Jan = True Then
                txtHead11.Text = Head11
            End If
        ElseIf lblPM11.Text = "Feb" Then
            If Feb = True Then
                txtHead11.Text = Head11
            End If
        ElseIf lblPM11.Text = "Mar" Then
            If Mar = True Then
                txtHead11.Text = Head11
            End If
        ElseIf lblPM11.Text = "Optional" Then
            'Do nothing
        Else
            ' A label of "Month" or "Monthly-Apr" is neither "Monthly" nor any other accepted
            ' string, so head 11 is set to "0.00" here.
            txtHead11.Text = "0.00"
        End If

        If lblPM12.Text = "Monthly" Then
            ' With varMonth "1", the product equals Val(Head12). A Head12 of "200.00" therefore
            ' shows as 200 here, but it would show as "200.00" under a single-month label, which
            ' copies it.
            txtHead12.Text = Val(Head12) * Val(varMonth)
        ElseIf lblPM12.Text = "Apr" Then
            If Apr = True Then
                txtHead12.Text = Head12
            End If
        ElseIf lblPM12.Text = "May" Then
            If May = True Then
                txtHead12.Text = Head12
            End If
        ElseIf lblPM12.Text = "Jun" Then
            If Jun = True Then
                txtHead12.Text = Head12
            End If
        ElseIf lblPM12.Text = "Jul" Then
            If Jul = True Then
                txtHead12.Text = Head12
            End If
        ElseIf lblPM12.Text = "Aug" Then
            If Aug = True Then
                txtHead12.Text = Head12
            End If
        ElseIf lblPM12.Text = "Sep" Then
            If Sep = True Then
                txtHead12.Text = Head12
            End If
        ElseIf lblPM12.Text = "Oct" Then
            If Oct = True Then
                txtHead12.Text = Head12
            End If
        ElseIf lblPM12.Text = "Nov" Then
            If Nov = True Then
                txtHead12.Text = Head12
            End If
        ElseIf lblPM12.Text = "Dec" Then
            If Dec = True Then
                txtHead12.Text = Head12
            End If
        ElseIf lblPM12.Text = "Jan" Then
            If Jan = True Then
                txtHead12.Text = Head12
            End If
        ElseIf lblPM12.Text = "Feb" Then
            If Feb = True Then
                txtHead12.Text = Head12
            End If
        ElseIf lblPM12.Text = "Mar" Then
            If Mar = True Then
                ' Under "Mar", a Head12 of 150 with Mar paid gives 150. The Jan and Feb flags are
                ' not read, even if they are set in the same payment.
                txtHead12.Text = Head12
            End If
        ElseIf lblPM12.Text = "Optional" Then
            'Do nothing
        Else
            txtHead12.Text = "0.00"
        End If

        If lblPM13.Text = "Monthly" Then
            ' With varMonth 6 and a Head13 of 40, the box shows 240. The month flags for those six
            ' months are not read.
            txtHead13.Text = Val(Head13) * Val(varMonth)
        ElseIf lblPM13.Text = "Apr" Then
            If Apr = True Then
                txtHead13.Text = Head13
            End If
        ElseIf lblPM13.Text = "May" Then
            If May = True Then
                txtHead13.Text = Head13
            End If
        ElseIf lblPM13.Text = "Jun" Then
            If Jun = True Then
                txtHead13.Text = Head13
            End If
        ElseIf lblPM13.Text = "Jul" Then
            If Jul = True Then
                txtHead13.Text = Head13
            End If
        ElseIf lblPM13.Text = "Aug" Then
            If Aug = True Then
                txtHead13.Text = Head13
            End If
        ElseIf lblPM13.Text = "Sep" Then
            If Sep = True Then
                txtHead13.Text = Head13
            End If
        ElseIf lblPM13.Text = "Oct" Then
            If Oct = True Then
                txtHead13.Text = Head13
            End If
        ElseIf lblPM13.Text = "Nov" Then
            If Nov = True Then
                txtHead13.Text = Head13
            End If
        ElseIf lblPM13.Text = "Dec" Then
            If Dec = True Then
                txtHead13.Text = Head13
            End If
        ElseIf lblPM13.Text = "Jan" Then
            If Jan = True Then
                txtHead13.Text = Head13
            End If
        ElseIf lblPM13.Text = "Feb" Then
            If Feb = True Then
                txtHead13.Text = Head13
            End If
        ElseIf lblPM13.Text = "Mar" Then
            If Mar = True Then
                txtHead13.Text = Head13
            End If
        ElseIf lblPM13.Text = "Optional" Then
            'Do nothing
        Else
            ' A head 13 label of "Quarterly" matches none of the accepted strings, so the box is
            ' set to "0.00" even if the months being paid make up a quarter.
            txtHead13.Text = "0.00"
        End If

        If lblPM14.Text = "Monthly" Then
            ' A Head14 of 75 over 4 months gives 300. With varMonth empty, the same head gives 0
            ' however many month flags are set.
            txtHead14.Text = Val(Head14) * Val(varMonth)
        ElseIf lblPM14.Text = "Apr" Then
            If Apr = True Then
                txtHead14.Text = Head14
            End If
        ElseIf lblPM14.Text = "May" Then
            If May = True Then
                txtHead14.Text = Head14
            End If
        ElseIf lblPM14.Text = "Jun" Then
            If Jun = True Then
                txtHead14.Text = Head14
            End If
        ElseIf lblPM14.Text = "Jul" Then
            If Jul = True Then
                txtHead14.Text = Head14
            End If
        ElseIf lblPM14.Text = "Aug" Then
            If Aug = True Then
                txtHead14.Text = Head14
            End If
        ElseIf lblPM14.Text = "Sep" Then
            If Sep = True Then
                txtHead14.Text = Head14
            End If
        ElseIf lblPM14.Text = "Oct" Then
            If Oct = True Then
                txtHead14.Text = Head14
            End If
        ElseIf lblPM14.Text = "Nov" Then
            If Nov = True Then
                txtHead14.Text = Head14
            End If
        ElseIf lblPM14.Text = "Dec" Then
            If Dec = True Then
                txtHead14.Text = Head14
            End If
        ElseIf lblPM14.Text = "Jan" Then
            If Jan = True Then
                txtHead14.Text = Head14
            End If
        ElseIf lblPM14.Text = "Feb" Then
            If Feb = True Then
                txtHead14.Text = Head14
            End If
        ElseIf lblPM14.Text = "Mar" Then
            If Mar = True Then
                txtHead14.Text = Head14
            End If
        ElseIf lblPM14.Text = "Optional" Then
            'Do nothing
        Else
            txtHead14.Text = "0.00"
        End If

        If lblPM15.Text = "Monthly" Then
            ' The Monthly product is worked out afresh from Head15 and varMonth on every pass, so
            ' any text already in the box before the pass is replaced.
            txtHead15.Text = Val(Head15) * Val(varMonth)
        ElseIf lblPM15.Text = "Apr" Then
            If Apr = True Then
                txtHead15.Text = Head15
            End If
        ElseIf lblPM15.Text = "May" Then
            If May = True Then
                txtHead15.Text = Head15
            End If
        ElseIf lblPM15.Text = "Jun" Then
            If Jun = True Then
                txtHead15.Text = Head15
            End If
        ElseIf lblPM15.Text = "Jul" Then
            If Jul = True Then
                txtHead15.Text = Head15
            End If
        ElseIf lblPM15.Text = "Aug" Then
            If Aug = True Then
                txtHead15.Text = Head15
            End If
        ElseIf lblPM15.Text = "Sep" Then
            If Sep = True Then
                ' A Head15 of "1500" labelled "Sep", with Sep paid, shows "1500" exactly as Head15
                ' holds it.
                txtHead15.Text = Head15
            End If
        ElseIf lblPM15.Text = "Oct" Then
            If Oct = True Then
                txtHead15.Text = Head15
            End If
        ElseIf lblPM15.Text = "Nov" Then
            If Nov = True Then
                txtHead15.Text = Head15
            End If
        ElseIf lblPM15.Text = "Dec" Then
            If Dec = True Then
                txtHead15.Text = Head15
            End If
        ElseIf lblPM15.Text = "Jan" Then
            If Jan = True Then
                txtHead15.Text = Head15
            End If
        ElseIf lblPM15.Text = "Feb" Then
            If Feb = True Then
                txtHead15.Text = Head15
            End If
        ElseIf lblPM15.Text = "Mar" Then
            If Mar = True Then
                txtHead15.Text = Head15
            End If
        ElseIf lblPM15.Text = "Optional" Then
            'Do nothing
        Else
            txtHead15.Text = "0.00"
        End If

        If lblPM16.Text = "Monthly" Then
            ' Val(varMonth) is read again for each Monthly head, so all of them use the same month
            ' count. With varMonth 3, a Head16 of 110 gives 330.
            txtHead16.Text = Val(Head16) * Val(varMonth)
        ElseIf lblPM16.Text = "Apr" Then
            If Apr = True Then
                txtHead16.Text = Head16
            End If
        ElseIf lblPM16.Text = "May" Then
            If May = True Then
                txtHead16.Text = Head16
            End If
        ElseIf lblPM16.Text = "Jun" Then
            If Jun = True Then
                ' Under "Jun", head 16 is charged once when Jun is paid. This chain has no arm
                ' like head 03's "Monthly-Jun" that charges every paid month except June.
                txtHead16.Text = Head16
            End If
        ElseIf lblPM16.Text = "Jul" Then
            If Jul = True Then
                txtHead16.Text = Head16
            End If
        ElseIf lblPM16.Text = "Aug" Then
            If Aug = True Then
                txtHead16.Text = Head16
            End If
        ElseIf lblPM16.Text = "Sep" Then
            If Sep = True Then
                txtHead16.Text = Head16
            End If
        ElseIf lblPM16.Text = "Oct" Then
            If Oct = True Then
                txtHead16.Text = Head16
            End If
        ElseIf lblPM16.Text = "Nov" Then
            If Nov = True Then
                txtHead16.Text = Head16
            End If
        ElseIf lblPM16.Text = "Dec" Then
            If Dec = True Then
                txtHead16.Text = Head16
            End If
        ElseIf lblPM16.Text = "Jan" Then
            If Jan = True Then
                txtHead16.Text = Head16
            End If
        ElseIf lblPM16.Text = "Feb" Then
            If Feb = True Then
                txtHead16.Text = Head16
            End If
        ElseIf lblPM16.Text = "Mar" Then
            If Mar = True Then
                txtHead16.Text = Head16
            End If
        ElseIf lblPM16.Text = "Optional" Then
            'Do nothing
        Else
            txtHead16.Text = "0.00"
        End If

        If lblPM17.Text = "Monthly" Then
            ' A Head17 of 0 gives 0 for any month count, and the box shows it as "0".
            txtHead17.Text = Val(Head17) * Val(varMonth)
        ElseIf lblPM17.Text = "Apr" Then
            If Apr = True Then
                txtHead17.Text = Head17
            End If
        ElseIf lblPM17.Text = "May" Then
            If May = True Then
                txtHead17.Text = Head17
            End If
        ElseIf lblPM17.Text = "Jun" Then
            If Jun = True Then
                txtHead17.Text = Head17
            End If
        ElseIf lblPM17.Text = "Jul" Then
            If Jul = True Then
                txtHead17.Text = Head17
            End If
        ElseIf lblPM17.Text = "Aug" Then
            If Aug = True Then
                txtHead17.Text = Head17
            End If
        ElseIf lblPM17.Text = "Sep" Then
            If Sep = True Then
                txtHead17.Text = Head17
            End If
        ElseIf lblPM17.Text = "Oct" Then
            If Oct = True Then
                txtHead17.Text = Head17
            End If
        ElseIf lblPM17.Text = "Nov" Then
            If Nov = True Then
                txtHead17.Text = Head17
            End If
        ElseIf lblPM17.Text = "Dec" Then
            If Dec = True Then
                txtHead17.Text = Head17
            End If
        ElseIf lblPM17.Text = "Jan" Then
            If Jan = True Then
                ' A payment covering Dec and Jan charges a "Jan" head 17 once. The Dec flag plays
                ' no part in this arm.
                txtHead17.Text = Head17
            End If
        ElseIf lblPM17.Text = "Feb" Then
            If Feb = True Then
                txtHead17.Text = Head17
            End If
        ElseIf lblPM17.Text = "Mar" Then
            If Mar = True Then
                txtHead17.Text = Head17
            End If
        ElseIf lblPM17.Text = "Optional" Then
            'Do nothing
        Else
            txtHead17.Text = "0.00"
        End If

        If lblPM18.Text = "Monthly" Then
            ' Val reads only the leading number of Head18, so a Head18 of "60 per month" reads as
            ' 60, and 5 months give 300.
            txtHead18.Text = Val(Head18) * Val(varMonth)
        ElseIf lblPM18.Text = "Apr" Then
            If Apr = True Then
                txtHead18.Text = Head18
            End If
        ElseIf lblPM18.Text = "May" Then
            If May = True Then
                txtHead18.Text = Head18
            End If
        ElseIf lblPM18.Text = "Jun" Then
            If Jun = True Then
                txtHead18.Text = Head18
            End If
        ElseIf lblPM18.Text = "Jul" Then
            If Jul = True Then
                txtHead18.Text = Head18
            End If
        ElseIf lblPM18.Text = "Aug" Then
            If Aug = True Then
                txtHead18.Text = Head18
            End If
        ElseIf lblPM18.Text = "Sep" Then
            If Sep = True Then
                txtHead18.Text = Head18
            End If
        ElseIf lblPM18.Text = "Oct" Then
            If Oct = True Then
                txtHead18.Text = Head18
            End If
        ElseIf lblPM18.Text = "Nov" Then
            If Nov = True Then
                txtHead18.Text = Head18
            End If
        ElseIf lblPM18.Text = "Dec" Then
            If Dec = True Then
                txtHead18.Text = Head18
            End If
        ElseIf lblPM18.Text = "Jan" Then
            If Jan = True Then
                txtHead18.Text = Head18
            End If
        ElseIf lblPM18.Text = "Feb" Then
            If Feb = True Then
                txtHead18.Text = Head18
            End If
        ElseIf lblPM18.Text = "Mar" Then
            If Mar = True Then
                txtHead18.Text = Head18
            End If
        ElseIf lblPM18.Text = "Optional" Then
            'Do nothing
        Else
            ' Head 18 on a label that matches nothing, such as "Yearly", is set to "0.00" here
            ' whatever varMonth holds.
            txtHead18.Text = "0.00"
        End If

        If lblPM19.Text = "Monthly" Then
            ' With varMonth "1", a Head19 of 2000 gives 2000. That is the same figure a
            ' fixed-month label would give when its month is paid, though here it is reached as a
            ' product rather than a copy.
            txtHead19.Text = Val(Head19) * Val(varMonth)
        ElseIf lblPM19.Text = "Apr" Then
            If Apr = True Then
                txtHead19.Text = Head19
            End If
        ElseIf lblPM19.Text = "May" Then
            If May = True Then
                txtHead19.Text = Head19
            End If
        ElseIf lblPM19.Text = "Jun" Then
            If Jun = True Then
                txtHead19.Text = Head19
            End If
        ElseIf lblPM19.Text = "Jul" Then
            If Jul = True Then
                txtHead19.Text = Head19
            End If
        ElseIf lblPM19.Text = "Aug" Then
            If Aug = True Then
                txtHead19.Text = Head19
            End If
        ElseIf lblPM19.Text = "Sep" Then
            If Sep = True Then
                txtHead19.Text = Head19
            End If
        ElseIf lblPM19.Text = "Oct" Then
            If Oct = True Then
                txtHead19.Text = Head19
            End If
        ElseIf lblPM19.Text = "Nov" Then
            If Nov = True Then
                ' For a Head19 labelled "Nov", a payment of Oct, Nov and Dec puts Head19 in the
                ' box once.
                txtHead19.Text = Head19
            End If
        ElseIf lblPM19.Text = "Dec" Then
            If Dec = True Then
                txtHead19.Text = Head19
            End If
        ElseIf lblPM19.Text = "Jan" Then
            If Jan = True Then
                txtHead19.Text = Head19
            End If
        ElseIf lblPM19.Text = "Feb" Then
            If Feb = True Then
                txtHead19.Text = Head19
            End If
        ElseIf lblPM19.Text = "Mar" Then
            If Mar = True Then
                txtHead19.Text = Head19
            End If
        ElseIf lblPM19.Text = "Optional" Then
            'Do nothing
        Else
            txtHead19.Text = "0.00"
        End If

        If lblPM20.Text = "Monthly" Then
            ' A Head20 of 45.5 over 4 months gives 182.
            txtHead20.Text = Val(Head20) * Val(varMonth)
        ElseIf lblPM20.Text = "Apr" Then
            If Apr = True Then
                txtHead20.Text = Head20
            End If
        ElseIf lblPM20.Text = "May" Then
            If May = True Then
                txtHead20.Text = Head20
            End If
        ElseIf lblPM20.Text = "Jun" Then
            If Jun = True Then
                txtHead20.Text = Head20
            End If
        ElseIf lblPM20.Text = "Jul" Then
            If Jul = True Then
                txtHead20.Text = Head20
            End If
        ElseIf lblPM20.Text = "Aug" Then
            If Aug = True Then
                txtHead20.Text = Head20
            End If
        ElseIf lblPM20.Text = "Sep" Then
            If Sep = True Then
                txtHead20.Text = Head20
            End If
        ElseIf lblPM20.Text = "Oct" Then
            If Oct = True Then
                txtHead20.Text = Head20
            End If
        ElseIf lblPM20.Text = "Nov" Then
            If Nov = True Then
                txtHead20.Text = Head20
            End If
        ElseIf lblPM20.Text = "Dec" Then
            If Dec = True Then
                txtHead20.Text = Head20
            End If
        ElseIf lblPM20.Text = "Jan" Then
            If Jan = True Then
                txtHead20.Text = Head20
            End If
        ElseIf lblPM20.Text = "Feb" Then
            If Feb = True Then
                txtHead20.Text = Head20
            End If
        ElseIf lblPM20.Text = "Mar" Then
            If Mar = True Then
                txtHead20.Text = Head20
            End If
        ElseIf lblPM20.Text = "Optional" Then
            'Do nothing
        Else
            txtHead20.Text = "0.00"
        End If
        '********************************************************************************************
        If lblPM21.Text = "Monthly" Then
            ' The rules do not change past the separator line. A Head21 of 300 over 2 months gives
            ' 600, just as it would for any head from 04 up.
            txtHead21.Text = Val(Head21) * Val(varMonth)
        ElseIf lblPM21.Text = "Apr" Then
            If Apr = True Then
                txtHead21.Text = Head21
            End If
        ElseIf lblPM21.Text = "May" Then
            If May = True Then
                txtHead21.Text = Head21
            End If
        ElseIf lblPM21.Text = "Jun" Then
            If Jun = True Then
                txtHead21.Text = Head21
            End If
        ElseIf lblPM21.Text = "Jul" Then
            If Jul = True Then
                txtHead21.Text = Head21
            End If
        ElseIf lblPM21.Text = "Aug" Then
            If Aug = True Then
                txtHead21.Text = Head21
            End If
        ElseIf lblPM21.Text = "Sep" Then
            If Sep = True Then
                txtHead21.Text = Head21
            End If
        ElseIf lblPM21.Text = "Oct" Then
            If Oct = True Then
                txtHead21.Text = Head21
            End If
        ElseIf lblPM21.Text = "Nov" Then
            If Nov = True Then
                txtHead21.Text = Head21
            End If
        ElseIf lblPM21.Text = "Dec" Then
            If Dec = True Then
                txtHead21.Text = Head21
            End If
        ElseIf lblPM21.Text = "Jan" Then
            If Jan = True Then
                txtHead21.Text = Head21
            End If
        ElseIf lblPM21.Text = "Feb" Then
            If Feb = True Then
                txtHead21.Text = Head21
            End If
        ElseIf lblPM21.Text = "Mar" Then
            If Mar = True Then
                txtHead21.Text = Head21
            End If
        ElseIf lblPM21.Text = "Optional" Then
            'Do nothing
        Else
            txtHead21.Text = "0.00"
        End If

        If lblPM22.Text = "Monthly" Then
            ' A Head22 of 180 with varMonth 7 gives 1260.
            txtHead22.Text = Val(Head22) * Val(varMonth)
        ElseIf lblPM22.Text = "Apr" Then
            If Apr = True Then
                txtHead22.Text = Head22
            End If
        ElseIf lblPM22.Text = "May" Then
            If May = True Then
                txtHead22.Text = Head22
            End If
        ElseIf lblPM22.Text = "Jun" Then
            If Jun = True Then
                txtHead22.Text = Head22
            End If
        ElseIf lblPM22.Text = "Jul" Then
            If Jul = True Then
                txtHead22.Text = Head22
            End If
        ElseIf lblPM22.Text = "Aug" Then
            If Aug = True Then
                txtHead22.Text = Head22
            End If
        ElseIf lblPM22.Text = "Sep" Then
            If Sep = True Then
                txtHead22.Text = Head22
            End If
        ElseIf lblPM22.Text = "Oct" Then
            If Oct = True Then
                txtHead22.Text = Head22
            End If
        ElseIf lblPM22.Text = "Nov" Then
            If Nov = True Then
                txtHead22.Text = Head22
            End If
        ElseIf lblPM22.Text = "Dec" Then
            If Dec = True Then
                txtHead22.Text = Head22
            End If
        ElseIf lblPM22.Text = "Jan" Then
            If Jan = True Then
                txtHead22.Text = Head22
            End If
        ElseIf lblPM22.Text = "Feb" Then
            If Feb = True Then
                txtHead22.Text = Head22
            End If
        ElseIf lblPM22.Text = "Mar" Then
            If Mar = True Then
                txtHead22.Text = Head22
            End If
        ElseIf lblPM22.Text = "Optional" Then
            'Do nothing
        Else
            ' Head 22 with an empty label is set to "0.00" here on every pass, whatever months are
            ' paid.
            txtHead22.Text = "0.00"
        End If

        If lblPM23.Text = "Monthly" Then
            ' A Head23 of 55 over 10 months gives 550.
            txtHead23.Text = Val(Head23) * Val(varMonth)
        ElseIf lblPM23.Text = "Apr" Then
            If Apr = True Then
                txtHead23.Text = Head23
            End If
        ElseIf lblPM23.Text = "May" Then
            If May = True Then
                txtHead23.Text = Head23
            End If
        ElseIf lblPM23.Text = "Jun" Then
            If Jun = True Then
                txtHead23.Text = Head23
            End If
        ElseIf lblPM23.Text = "Jul" Then
            If Jul = True Then
                txtHead23.Text = Head23
            End If
        ElseIf lblPM23.Text = "Aug" Then
            If Aug = True Then
                txtHead23.Text = Head23
            End If
        ElseIf lblPM23.Text = "Sep" Then
            If Sep = True Then
                txtHead23.Text = Head23
            End If
        ElseIf lblPM23.Text = "Oct" Then
            If Oct = True Then
                txtHead23.Text = Head23
            End If
        ElseIf lblPM23.Text = "Nov" Then
            If Nov = True Then
                txtHead23.Text = Head23
            End If
        ElseIf lblPM23.Text = "Dec" Then
            If Dec = True Then
                txtHead23.Text = Head23
            End If
        ElseIf lblPM23.Text = "Jan" Then
            If Jan = True Then
                txtHead23.Text = Head23
            End If
        ElseIf lblPM23.Text = "Feb" Then
            If Feb = True Then
                txtHead23.Text = Head23
            End If
        ElseIf lblPM23.Text = "Mar" Then
            If Mar = True Then
                txtHead23.Text = Head23
            End If
        ElseIf lblPM23.Text = "Optional" Then
            'Do nothing
        Else
            txtHead23.Text = "0.00"
        End If

        If lblPM24.Text = "Monthly" Then
            ' Each Monthly head multiplies separately, so heads 23 and 24 at 100 each over 3
            ' months give 300 in each box. This method never adds the boxes together.
            txtHead24.Text = Val(Head24) * Val(varMonth)
        ElseIf lblPM24.Text = "Apr" Then
            If Apr = True Then
                txtHead24.Text = Head24
            End If
        ElseIf lblPM24.Text = "May" Then
            If May = True Then
                txtHead24.Text = Head24
            End If
        ElseIf lblPM24.Text = "Jun" Then
            If Jun = True Then
                txtHead24.Text = Head24
            End If
        ElseIf lblPM24.Text = "Jul" Then
            If Jul = True Then
                txtHead24.Text = Head24
            End If
        ElseIf lblPM24.Text = "Aug" Then
            If Aug = True Then
                txtHead24.Text = Head24
            End If
        ElseIf lblPM24.Text = "Sep" Then
            If Sep = True Then
                txtHead24.Text = Head24
            End If
        ElseIf lblPM24.Text = "Oct" Then
            If Oct = True Then
                txtHead24.Text = Head24
            End If
        ElseIf lblPM24.Text = "Nov" Then
            If Nov = True Then
                txtHead24.Text = Head24
            End If
        ElseIf lblPM24.Text = "Dec" Then
            If Dec = True Then
                txtHead24.Text = Head24
            End If
        ElseIf lblPM24.Text = "Jan" Then
            If Jan = True Then
                txtHead24.Text = Head24
            End If
        ElseIf lblPM24.Text = "Feb" Then
            If Feb = True Then
                txtHead24.Text = Head24
            End If
        ElseIf lblPM24.Text = "Mar" Then
            If Mar = True Then
                txtHead24.Text = Head24
            End If
        ElseIf lblPM24.Text = "Optional" Then
            'Do nothing
        Else
            txtHead24.Text = "0.00"
        End If

        If lblPM25.Text = "Monthly" Then
            ' A Head25 of 12.5 over 8 months gives 100, and the box shows "100" without decimals.
            txtHead25.Text = Val(Head25) * Val(varMonth)
        ElseIf lblPM25.Text = "Apr" Then
            If Apr = True Then
                txtHead25.Text = Head25
            End If
        ElseIf lblPM25.Text = "May" Then
            If May = True Then
                txtHead25.Text = Head25
            End If
        ElseIf lblPM25.Text = "Jun" Then
            If Jun = True Then
                txtHead25.Text = Head25
            End If
        ElseIf lblPM25.Text = "Jul" Then
            If Jul = True Then
                txtHead25.Text = Head25
            End If
        ElseIf lblPM25.Text = "Aug" Then
            If Aug = True Then
                txtHead25.Text = Head25
            End If
        ElseIf lblPM25.Text = "Sep" Then
            If Sep = True Then
                txtHead25.Text = Head25
            End If
        ElseIf lblPM25.Text = "Oct" Then
            If Oct = True Then
                txtHead25.Text = Head25
            End If
        ElseIf lblPM25.Text = "Nov" Then
            If Nov = True Then
                txtHead25.Text = Head25
            End If
        ElseIf lblPM25.Text = "Dec" Then
            If Dec = True Then
                txtHead25.Text = Head25
            End If
        ElseIf lblPM25.Text = "Jan" Then
            If Jan = True Then
                txtHead25.Text = Head25
            End If
        ElseIf lblPM25.Text = "Feb" Then
            If Feb = True Then
                txtHead25.Text = Head25
            End If
        ElseIf lblPM25.Text = "Mar" Then
            If Mar = True Then
                txtHead25.Text = Head25
            End If
        ElseIf lblPM25.Text = "Optional" Then
            'Do nothing
        Else
            txtHead25.Text = "0.00"
        End If

        If lblPM26.Text = "Monthly" Then
            ' With varMonth "12" and a Head26 of 25, the product is 300.
            txtHead26.Text = Val(Head26) * Val(varMonth)
        ElseIf lblPM26.Text = "Apr" Then
            If Apr = True Then
                txtHead26.Text = Head26
            End If
        ElseIf lblPM26.Text = "May" Then
            If May = True Then
                txtHead26.Text = Head26
            End If
        ElseIf lblPM26.Text = "Jun" Then
            If Jun = True Then
                txtHead26.Text = Head26
            End If
        ElseIf lblPM26.Text = "Jul" Then
            If Jul = True Then
                txtHead26.Text = Head26
            End If
        ElseIf lblPM26.Text = "Aug" Then
            If Aug = True Then
                txtHead26.Text = Head26
            End If
        ElseIf lblPM26.Text = "Sep" Then
            If Sep = True Then
                txtHead26.Text = Head26
            End If
        ElseIf lblPM26.Text = "Oct" Then
            If Oct = True Then
                txtHead26.Text = Head26
            End If
        ElseIf lblPM26.Text = "Nov" Then
            If Nov = True Then
                txtHead26.Text = Head26
            End If
        ElseIf lblPM26.Text = "Dec" Then
            If Dec = True Then
                txtHead26.Text = Head26
            End If
        ElseIf lblPM26.Text = "Jan" Then
            If Jan = True Then
                txtHead26.Text = Head26
            End If
        ElseIf lblPM26.Text = "Feb" Then
            If Feb = True Then
                txtHead26.Text = Head26
            End If
        ElseIf lblPM26.Text = "Mar" Then
            If Mar = True Then
                txtHead26.Text = Head26
            End If
        ElseIf lblPM26.Text = "Optional" Then
            'Do nothing
        Else
            txtHead26.Text = "0.00"
        End If

        If lblPM27.Text = "Monthly" Then
            ' A Head27 of 1000 over 1 month gives 1000, the only case where the Monthly product
            ' equals the amount itself.
            txtHead27.Text = Val(Head27) * Val(varMonth)
        ElseIf lblPM27.Text = "Apr" Then
            If Apr = True Then
                txtHead27.Text = Head27
            End If
        ElseIf lblPM27.Text = "May" Then
            If May = True Then
                txtHead27.Text = Head27
            End If
        ElseIf lblPM27.Text = "Jun" Then
            If Jun = True Then
                txtHead27.Text = Head27
            End If
        ElseIf lblPM27.Text = "Jul" Then
            If Jul = True Then
                txtHead27.Text = Head27
            End If
        ElseIf lblPM27.Text = "Aug" Then
            If Aug = True Then
                txtHead27.Text = Head27
            End If
        ElseIf lblPM27.Text = "Sep" Then
            If Sep = True Then
                txtHead27.Text = Head27
            End If
        ElseIf lblPM27.Text = "Oct" Then
            If Oct = True Then
                txtHead27.Text = Head27
            End If
        ElseIf lblPM27.Text = "Nov" Then
            If Nov = True Then
                txtHead27.Text = Head27
            End If
        ElseIf lblPM27.Text = "Dec" Then
            If Dec = True Then
                txtHead27.Text = Head27
            End If
        ElseIf lblPM27.Text = "Jan" Then
            If Jan = True Then
                txtHead27.Text = Head27
            End If
        ElseIf lblPM27.Text = "Feb" Then
            If Feb = True Then
                txtHead27.Text = Head27
            End If
        ElseIf lblPM27.Text = "Mar" Then
            If Mar = True Then
                txtHead27.Text = Head27
            End If
        ElseIf lblPM27.Text = "Optional" Then
            'Do nothing
        Else
            txtHead27.Text = "0.00"
        End If

        If lblPM28.Text = "Monthly" Then
            ' A Head28 of 40 with varMonth "3.5" gives 140, because Val keeps the fraction.
            txtHead28.Text = Val(Head28) * Val(varMonth)
        ElseIf lblPM28.Text = "Apr" Then
            If Apr = True Then
                txtHead28.Text = Head28
            End If
        ElseIf lblPM28.Text = "May" Then
            If May = True Then
                txtHead28.Text = Head28
            End If
        ElseIf lblPM28.Text = "Jun" Then
            If Jun = True Then
                txtHead28.Text = Head28
            End If
        ElseIf lblPM28.Text = "Jul" Then
            If Jul = True Then
                txtHead28.Text = Head28
            End If
        ElseIf lblPM28.Text = "Aug" Then
            If Aug = True Then
                txtHead28.Text = Head28
            End If
        ElseIf lblPM28.Text = "Sep" Then
            If Sep = True Then
                txtHead28.Text = Head28
            End If
        ElseIf lblPM28.Text = "Oct" Then
            If Oct = True Then
                txtHead28.Text = Head28
            End If
        ElseIf lblPM28.Text = "Nov" Then
            If Nov = True Then
                txtHead28.Text = Head28
            End If
        ElseIf lblPM28.Text = "Dec" Then
            If Dec = True Then
                txtHead28.Text = Head28
            End If
        ElseIf lblPM28.Text = "Jan" Then
            If Jan = True Then
                txtHead28.Text = Head28
            End If
        ElseIf lblPM28.Text = "Feb" Then
            If Feb = True Then
                txtHead28.Text = Head28
            End If
        ElseIf lblPM28.Text = "Mar" Then
            If Mar = True Then
                txtHead28.Text = Head28
            End If
        ElseIf lblPM28.Text = "Optional" Then
            'Do nothing
        Else
            txtHead28.Text = "0.00"
        End If

        If lblPM29.Text = "Monthly" Then
            ' A Head29 of 250 over 2 months gives 500.
            txtHead29.Text = Val(Head29) * Val(varMonth)
        ElseIf lblPM29.Text = "Apr" Then
            If Apr = True Then
                txtHead29.Text = Head29
            End If
        ElseIf lblPM29.Text = "May" Then
            If May = True Then
                txtHead29.Text = Head29
            End If
        ElseIf lblPM29.Text = "Jun" Then
            If Jun = True Then
                txtHead29.Text = Head29
            End If
        ElseIf lblPM29.Text = "Jul" Then
            If Jul = True Then
                txtHead29.Text = Head29
            End If
        ElseIf lblPM29.Text = "Aug" Then
            If Aug = True Then
                txtHead29.Text = Head29
            End If
        ElseIf lblPM29.Text = "Sep" Then
            If Sep = True Then
                txtHead29.Text = Head29
            End If
        ElseIf lblPM29.Text = "Oct" Then
            If Oct = True Then
                txtHead29.Text = Head29
            End If
        ElseIf lblPM29.Text = "Nov" Then
            If Nov = True Then
                txtHead29.Text = Head29
            End If
        ElseIf lblPM29.Text = "Dec" Then
            If Dec = True Then
                txtHead29.Text = Head29
            End If
        ElseIf lblPM29.Text = "Jan" Then
            If Jan = True Then
                txtHead29.Text = Head29
            End If
        ElseIf lblPM29.Text = "Feb" Then
            If Feb = True Then
                txtHead29.Text = Head29
            End If
        ElseIf lblPM29.Text = "Mar" Then
            If Mar = True Then
                txtHead29.Text = Head29
            End If
        ElseIf lblPM29.Text = "Optional" Then
            'Do nothing
        Else
            txtHead29.Text = "0.00"
        End If

        If lblPM30.Text = "Monthly" Then
            ' A Head30 of 600 over 3 months gives 1800.
            txtHead30.Text = Val(Head30) * Val(varMonth)
        ElseIf lblPM30.Text = "Apr" Then
            If Apr = True Then
                ' Under "Apr", a Head30 of 600 with Apr paid gives 600 once, a third of what
                ' "Monthly" gives for the same three months.
                txtHead30.Text = Head30
            End If
        ElseIf lblPM30.Text = "May" Then
            If May = True Then
                txtHead30.Text = Head30
            End If
        ElseIf lblPM30.Text = "Jun" Then
            If Jun = True Then
                txtHead30.Text = Head30
            End If
        ElseIf lblPM30.Text = "Jul" Then
            If Jul = True Then
                txtHead30.Text = Head30
            End If
        ElseIf lblPM30.Text = "Aug" Then
            If Aug = True Then
                txtHead30.Text = Head30
            End If
        ElseIf lblPM30.Text = "Sep" Then
            If Sep = True Then
                txtHead30.Text = Head30
            End If
        ElseIf lblPM30.Text = "Oct" Then
            If Oct = True Then
                txtHead30.Text = Head30
            End If
        ElseIf lblPM30.Text = "Nov" Then
            If Nov = True Then
                txtHead30.Text = Head30
            End If
        ElseIf lblPM30.Text = "Dec" Then
            If Dec = True Then
                txtHead30.Text = Head30
            End If
        ElseIf lblPM30.Text = "Jan" Then
            If Jan = True Then
                txtHead30.Text = Head30
            End If
        ElseIf lblPM30.Text = "Feb" Then
            If Feb = True Then
                txtHead30.Text = Head30
            End If
        ElseIf lblPM30.Text = "Mar" Then
            If Mar = True Then
                txtHead30.Text = Head30
            End If
        ElseIf lblPM30.Text = "Optional" Then
            'Do nothing
        Else
            ' No later line in this method writes to head 30's box, so the "0.00" set here is what
            ' that box holds when FeeLateFineNew is called.
            txtHead30.Text = "0.00"
        End If

        ' Runs last, once all thirty head boxes have been set by this pass.
        FeeLateFineNew()

    End Sub

End Class
