Partial Public Class frmFeeHead
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each cboPayModeNN holds the payment schedule for the head typed into txtHeadNN with the same
    ''' two-digit suffix. ClearText and AddItems reach the combos only through these named fields,
    ''' never through a loop or array. WithEvents lets a handler bind to a combo with a Handles
    ''' clause. Friend leaves the fields open to other code in the same assembly, so that code can
    ''' change a combo's Text or Items as well.
    ''' </summary>
    Friend WithEvents cboPayMode28 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode27 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode26 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode25 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode24 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode23 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode22 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode21 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode20 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode19 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode18 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode17 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode16 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode15 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode14 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode13 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode12 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode11 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode10 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode09 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode08 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode07 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode06 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode05 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode04 As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayMode03 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The fields are declared from 28 down to 02. Declaration order does not decide which head a
    ''' combo belongs to, or the order in which AddItems fills the lists, because both methods go by
    ''' suffix.
    ''' </summary>
    Friend WithEvents cboPayMode02 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Empties the schedule of each head whose text box is exactly "". A head holding only spaces
    ''' is not empty and keeps its schedule. Only the combo's Text is reset and its Items stay, so
    ''' the same choices are still there when a name is typed again.
    ''' </summary>
    Private Sub ClearText()


        ' Head and schedule are paired by their two-digit suffix, not by declaration order. A new
        ' head needs its own line here and its own list in AddItems.
        If txtHead01.Text = "" Then cboPayMode01.Text = ""
        ' Each test stands alone, so the order of these lines does not matter, and clearing one
        ' schedule never affects another. VB's = on strings treats Nothing as equal to "", so a
        ' head whose Text were Nothing would also count as empty.
        If txtHead02.Text = "" Then cboPayMode02.Text = ""
        If txtHead03.Text = "" Then cboPayMode03.Text = ""
        If txtHead04.Text = "" Then cboPayMode04.Text = ""
        If txtHead05.Text = "" Then cboPayMode05.Text = ""
        If txtHead06.Text = "" Then cboPayMode06.Text = ""
        If txtHead07.Text = "" Then cboPayMode07.Text = ""
        If txtHead08.Text = "" Then cboPayMode08.Text = ""
        If txtHead09.Text = "" Then cboPayMode09.Text = ""
        ' A filled head is left alone, so its combo keeps whatever it shows, even "None".
        ' ClearText never writes a schedule; it can only blank one.
        If txtHead10.Text = "" Then cboPayMode10.Text = ""
        If txtHead11.Text = "" Then cboPayMode11.Text = ""
        If txtHead12.Text = "" Then cboPayMode12.Text = ""
        If txtHead13.Text = "" Then cboPayMode13.Text = ""
        If txtHead14.Text = "" Then cboPayMode14.Text = ""
        If txtHead15.Text = "" Then cboPayMode15.Text = ""
        If txtHead16.Text = "" Then cboPayMode16.Text = ""
        If txtHead17.Text = "" Then cboPayMode17.Text = ""
        If txtHead18.Text = "" Then cboPayMode18.Text = ""
        If txtHead19.Text = "" Then cboPayMode19.Text = ""
        ' Setting Text raises the combo's TextChanged event whenever the text actually changes.
        ' Any handler bound through these WithEvents fields therefore runs once for each cleared
        ' head, in the order of these lines.
        If txtHead20.Text = "" Then cboPayMode20.Text = ""
        If txtHead21.Text = "" Then cboPayMode21.Text = ""
        If txtHead22.Text = "" Then cboPayMode22.Text = ""
        If txtHead23.Text = "" Then cboPayMode23.Text = ""
        If txtHead24.Text = "" Then cboPayMode24.Text = ""
        If txtHead25.Text = "" Then cboPayMode25.Text = ""
        If txtHead26.Text = "" Then cboPayMode26.Text = ""
        If txtHead27.Text = "" Then cboPayMode27.Text = ""
        If txtHead28.Text = "" Then cboPayMode28.Text = ""
        If txtHead29.Text = "" Then cboPayMode29.Text = ""
        ' Head 30 is the last pair checked here, and AddItems fills the same range of heads. Both
        ' methods cover the same 30 pairs and have to be extended together.
        If txtHead30.Text = "" Then cboPayMode30.Text = ""
    End Sub

    ''' <summary>
    ''' Fills each schedule combo with the choices its head allows. Items.Add appends without
    ''' clearing, so a second call on the same form instance lists every entry twice. Lists differ
    ''' per head, so an index means different schedules on different heads: "Apr" is index 1 on head
    ''' 02, index 2 on head 04, and index 3 on heads 07 to 30.
    ''' </summary>
    Private Sub AddItems()

        ' Head 01 gets a single choice and, unlike every other head, no "None" entry. Its blank
        ' state comes from ClearText when the head is empty.
        cboPayMode01.Items.Add("Monthly")

        ' None is index 0 on heads 02 to 30, but index 0 on head 01 is Monthly. SelectedIndex = 0
        ' on its own does not tell whether a head has a schedule.
        cboPayMode02.Items.Add("None")
        ' Months run Apr to Mar, so Jan, Feb and Mar come after Dec. The same order is used on
        ' every head that lists months.
        cboPayMode02.Items.Add("Apr")
        ' On this head a month's index equals its place in the Apr-to-Mar year: Apr 1, Sep 6, Dec
        ' 9, Jan 10, Mar 12.
        cboPayMode02.Items.Add("May")
        cboPayMode02.Items.Add("Jun")
        cboPayMode02.Items.Add("Jul")
        cboPayMode02.Items.Add("Aug")
        cboPayMode02.Items.Add("Sep")
        cboPayMode02.Items.Add("Oct")
        cboPayMode02.Items.Add("Nov")
        cboPayMode02.Items.Add("Dec")
        ' Because Jan follows Dec, calendar month numbers do not match the indexes. January, month
        ' 1, is index 10 here, and December, month 12, is index 9.
        cboPayMode02.Items.Add("Jan")
        cboPayMode02.Items.Add("Feb")
        cboPayMode02.Items.Add("Mar")

        ' Multi-month schedules are single entries with months joined by hyphens. Within each
        ' entry the months follow the Apr-to-Mar order, so "Jul-Nov-Feb" is three payments with
        ' Feb coming after Nov. Only head 02 offers these. With None, twelve months and Optional,
        ' its list holds 19 entries, and Optional sits last at index 18.
        cboPayMode02.Items.Add("Apr-Jul-Sep")
        ' Counted in Apr-to-Mar order, Apr-Jul-Sep has gaps of 3 and then 2 months. Jul-Nov-Feb
        ' has gaps of 4 and then 3, running past Dec into Feb.
        cboPayMode02.Items.Add("Jul-Nov-Feb")
        cboPayMode02.Items.Add("Aug-Dec-Mar")
        ' Jun, Sep, Dec and Mar are each 3 months apart, so this entry means four payments. It
        ' sits at index 16.
        cboPayMode02.Items.Add("Jun-Sep-Dec-Mar")
        ' Two months 6 apart, at index 17. It is the only two-month entry.
        cboPayMode02.Items.Add("Sep-Mar")


        ' Reading Text instead of SelectedIndex gives "Optional" on every head that offers it,
        ' wherever it sits. By index it is 18 here, 2 on heads 03 and 05, and 1 on heads 04, 06
        ' and 07 to 30.
        cboPayMode02.Items.Add("Optional")

        ' Head 03 has four entries and no single months: None 0, Monthly 1, Optional 2,
        ' Monthly-Jun 3.
        cboPayMode03.Items.Add("None")
        cboPayMode03.Items.Add("Monthly")
        cboPayMode03.Items.Add("Optional")
        ' "Monthly-Jun" is one entry of its own, separate from "Monthly" and from "Jun". No other
        ' head offers it.
        cboPayMode03.Items.Add("Monthly-Jun")

        ' Head 04 has single months but no Monthly. Optional comes second here, at index 1, while
        ' on head 02 it is last.
        cboPayMode04.Items.Add("None")
        ' Optional takes index 1 here, so each month sits one place later than on head 02: Apr is
        ' 2, Jan 11 and Mar 13, for 14 entries in all.
        cboPayMode04.Items.Add("Optional")
        cboPayMode04.Items.Add("Apr")
        cboPayMode04.Items.Add("May")
        cboPayMode04.Items.Add("Jun")
        cboPayMode04.Items.Add("Jul")
        cboPayMode04.Items.Add("Aug")
        cboPayMode04.Items.Add("Sep")
        cboPayMode04.Items.Add("Oct")
        cboPayMode04.Items.Add("Nov")
        cboPayMode04.Items.Add("Dec")
        cboPayMode04.Items.Add("Jan")
        cboPayMode04.Items.Add("Feb")
        cboPayMode04.Items.Add("Mar")

        ' Three entries: None 0, Admission 1, Optional 2. An index check for Admission works on
        ' this head only. Elsewhere index 1 means Apr (head 02), Monthly (head 03) or Optional
        ' (heads 04, 06 and 07 to 30).
        cboPayMode05.Items.Add("None")
        ' Admission is offered on head 05 alone.
        cboPayMode05.Items.Add("Admission")
        cboPayMode05.Items.Add("Optional")

        ' Head 06 has neither months nor Monthly; its only choices are None and Optional.
        cboPayMode06.Items.Add("None")
        ' With two entries, SelectedIndex on this combo can only be -1 (nothing chosen), 0 or 1.
        cboPayMode06.Items.Add("Optional")

        ' Heads 07 to 30 all get this same 15-entry list: None, Optional, Monthly, then Apr to
        ' Mar. A change to the choices for one of these heads has to be repeated in each of the 24
        ' blocks, or their lists will drift apart.
        cboPayMode07.Items.Add("None")
        ' Optional at index 1 matches heads 04 and 06.
        cboPayMode07.Items.Add("Optional")
        ' Monthly is index 2 here, against 1 on head 03 and 0 on head 01.
        cboPayMode07.Items.Add("Monthly")
        ' From here the months run at index = place in the Apr-to-Mar year + 2, so Apr is 3 and
        ' Dec is 11.
        cboPayMode07.Items.Add("Apr")
        cboPayMode07.Items.Add("May")
        cboPayMode07.Items.Add("Jun")
        cboPayMode07.Items.Add("Jul")
        cboPayMode07.Items.Add("Aug")
        cboPayMode07.Items.Add("Sep")
        cboPayMode07.Items.Add("Oct")
        cboPayMode07.Items.Add("Nov")
        cboPayMode07.Items.Add("Dec")
        ' Jan is index 12 on these heads, against 10 on head 02 and 11 on head 04.
        cboPayMode07.Items.Add("Jan")
        cboPayMode07.Items.Add("Feb")
        ' Mar closes the list at index 14, so Items.Count is 15 after one call.
        cboPayMode07.Items.Add("Mar")



        ' Head 08 opens the run of copies. Comparing any block entry by entry against head 07 is a
        ' quick way to check that all 15 indexes still match.
        cboPayMode08.Items.Add("None")
        cboPayMode08.Items.Add("Optional")
        cboPayMode08.Items.Add("Monthly")
        cboPayMode08.Items.Add("Apr")
        cboPayMode08.Items.Add("May")
        cboPayMode08.Items.Add("Jun")
        cboPayMode08.Items.Add("Jul")
        cboPayMode08.Items.Add("Aug")
        cboPayMode08.Items.Add("Sep")
        cboPayMode08.Items.Add("Oct")
        cboPayMode08.Items.Add("Nov")
        cboPayMode08.Items.Add("Dec")
        cboPayMode08.Items.Add("Jan")
        cboPayMode08.Items.Add("Feb")
        cboPayMode08.Items.Add("Mar")

        ' Index 2 is Monthly here, but the same index on head 02 is May. A stored index has
        ' meaning only together with its head.
        cboPayMode09.Items.Add("None")
        cboPayMode09.Items.Add("Optional")
        cboPayMode09.Items.Add("Monthly")
        cboPayMode09.Items.Add("Apr")
        cboPayMode09.Items.Add("May")
        cboPayMode09.Items.Add("Jun")
        cboPayMode09.Items.Add("Jul")
        cboPayMode09.Items.Add("Aug")
        cboPayMode09.Items.Add("Sep")
        cboPayMode09.Items.Add("Oct")
        cboPayMode09.Items.Add("Nov")
        cboPayMode09.Items.Add("Dec")
        cboPayMode09.Items.Add("Jan")
        cboPayMode09.Items.Add("Feb")
        cboPayMode09.Items.Add("Mar")


        ' Index 14 is Mar here and is the last entry. On head 02 the same index is Jul-Nov-Feb,
        ' and on head 04, whose list ends at 13, it is out of range.
        cboPayMode10.Items.Add("None")
        cboPayMode10.Items.Add("Optional")
        cboPayMode10.Items.Add("Monthly")
        cboPayMode10.Items.Add("Apr")
        cboPayMode10.Items.Add("May")
        cboPayMode10.Items.Add("Jun")
        cboPayMode10.Items.Add("Jul")
        cboPayMode10.Items.Add("Aug")
        cboPayMode10.Items.Add("Sep")
        cboPayMode10.Items.Add("Oct")
        cboPayMode10.Items.Add("Nov")
        cboPayMode10.Items.Add("Dec")
        cboPayMode10.Items.Add("Jan")
        cboPayMode10.Items.Add("Feb")
        cboPayMode10.Items.Add("Mar")

        ' Items.Add appends at the end and returns the new index, which is not used here. Each
        ' entry's index is simply the number of Adds made before it on that combo.
        cboPayMode11.Items.Add("None")
        cboPayMode11.Items.Add("Optional")
        cboPayMode11.Items.Add("Monthly")
        cboPayMode11.Items.Add("Apr")
        cboPayMode11.Items.Add("May")
        cboPayMode11.Items.Add("Jun")
        cboPayMode11.Items.Add("Jul")
        cboPayMode11.Items.Add("Aug")
        cboPayMode11.Items.Add("Sep")
        cboPayMode11.Items.Add("Oct")
        cboPayMode11.Items.Add("Nov")
        cboPayMode11.Items.Add("Dec")
        cboPayMode11.Items.Add("Jan")
        cboPayMode11.Items.Add("Feb")
        cboPayMode11.Items.Add("Mar")

        ' The Apr-to-Mar order holds only while the combo's Sorted property is off. With sorting
        ' on, the list would be alphabetical, Apr would come before Aug, and every index would
        ' move.
        cboPayMode12.Items.Add("None")
        cboPayMode12.Items.Add("Optional")
        cboPayMode12.Items.Add("Monthly")
        cboPayMode12.Items.Add("Apr")
        cboPayMode12.Items.Add("May")
        cboPayMode12.Items.Add("Jun")
        cboPayMode12.Items.Add("Jul")
        cboPayMode12.Items.Add("Aug")
        cboPayMode12.Items.Add("Sep")
        cboPayMode12.Items.Add("Oct")
        cboPayMode12.Items.Add("Nov")
        cboPayMode12.Items.Add("Dec")
        cboPayMode12.Items.Add("Jan")
        cboPayMode12.Items.Add("Feb")
        cboPayMode12.Items.Add("Mar")

        cboPayMode13.Items.Add("None")
        cboPayMode13.Items.Add("Optional")
        cboPayMode13.Items.Add("Monthly")
        cboPayMode13.Items.Add("Apr")
        cboPayMode13.Items.Add("May")
        cboPayMode13.Items.Add("Jun")
        cboPayMode13.Items.Add("Jul")
        cboPayMode13.Items.Add("Aug")
        cboPayMode13.Items.Add("Sep")
        cboPayMode13.Items.Add("Oct")
        cboPayMode13.Items.Add("Nov")
        cboPayMode13.Items.Add("Dec")
        cboPayMode13.Items.Add("Jan")
        cboPayMode13.Items.Add("Feb")
        cboPayMode13.Items.Add("Mar")

        ' Entries are stored exactly as written. A Text check must use the same spelling, such as
        ' "Jan" and not "January". Under the default Option Compare Binary it must also use the
        ' same case.
        cboPayMode14.Items.Add("None")
        cboPayMode14.Items.Add("Optional")
        cboPayMode14.Items.Add("Monthly")
        cboPayMode14.Items.Add("Apr")
        cboPayMode14.Items.Add("May")
        cboPayMode14.Items.Add("Jun")
        cboPayMode14.Items.Add("Jul")
        cboPayMode14.Items.Add("Aug")
        cboPayMode14.Items.Add("Sep")
        cboPayMode14.Items.Add("Oct")
        cboPayMode14.Items.Add("Nov")
        cboPayMode14.Items.Add("Dec")
        cboPayMode14.Items.Add("Jan")
        cboPayMode14.Items.Add("Feb")
        cboPayMode14.Items.Add("Mar")

        cboPayMode15.Items.Add("None")
        cboPayMode15.Items.Add("Optional")
        cboPayMode15.Items.Add("Monthly")
        cboPayMode15.Items.Add("Apr")
        cboPayMode15.Items.Add("May")
        cboPayMode15.Items.Add("Jun")
        cboPayMode15.Items.Add("Jul")
        cboPayMode15.Items.Add("Aug")
        cboPayMode15.Items.Add("Sep")
        cboPayMode15.Items.Add("Oct")
        cboPayMode15.Items.Add("Nov")
        cboPayMode15.Items.Add("Dec")
        cboPayMode15.Items.Add("Jan")
        cboPayMode15.Items.Add("Feb")
        cboPayMode15.Items.Add("Mar")

        ' If AddItems runs twice, this combo ends up with 30 entries: None appears again at index
        ' 15 and Mar at 29.
        cboPayMode16.Items.Add("None")
        cboPayMode16.Items.Add("Optional")
        cboPayMode16.Items.Add("Monthly")
        cboPayMode16.Items.Add("Apr")
        cboPayMode16.Items.Add("May")
        cboPayMode16.Items.Add("Jun")
        cboPayMode16.Items.Add("Jul")
        cboPayMode16.Items.Add("Aug")
        cboPayMode16.Items.Add("Sep")
        cboPayMode16.Items.Add("Oct")
        cboPayMode16.Items.Add("Nov")
        cboPayMode16.Items.Add("Dec")
        cboPayMode16.Items.Add("Jan")
        cboPayMode16.Items.Add("Feb")
        cboPayMode16.Items.Add("Mar")

        cboPayMode17.Items.Add("None")
        cboPayMode17.Items.Add("Optional")
        cboPayMode17.Items.Add("Monthly")
        cboPayMode17.Items.Add("Apr")
        cboPayMode17.Items.Add("May")
        cboPayMode17.Items.Add("Jun")
        cboPayMode17.Items.Add("Jul")
        cboPayMode17.Items.Add("Aug")
        cboPayMode17.Items.Add("Sep")
        cboPayMode17.Items.Add("Oct")
        cboPayMode17.Items.Add("Nov")
        cboPayMode17.Items.Add("Dec")
        cboPayMode17.Items.Add("Jan")
        cboPayMode17.Items.Add("Feb")
        cboPayMode17.Items.Add("Mar")

        ' "Monthly" here and head 03's "Monthly-Jun" are different strings, and only an exact
        ' match tells them apart. A test for text that starts with "Monthly" would accept both.
        cboPayMode18.Items.Add("None")
        cboPayMode18.Items.Add("Optional")
        cboPayMode18.Items.Add("Monthly")
        cboPayMode18.Items.Add("Apr")
        cboPayMode18.Items.Add("May")
        cboPayMode18.Items.Add("Jun")
        cboPayMode18.Items.Add("Jul")
        cboPayMode18.Items.Add("Aug")
        cboPayMode18.Items.Add("Sep")
        cboPayMode18.Items.Add("Oct")
        cboPayMode18.Items.Add("Nov")
        cboPayMode18.Items.Add("Dec")
        cboPayMode18.Items.Add("Jan")
        cboPayMode18.Items.Add("Feb")
        cboPayMode18.Items.Add("Mar")

        cboPayMode19.Items.Add("None")
        cboPayMode19.Items.Add("Optional")
        cboPayMode19.Items.Add("Monthly")
        cboPayMode19.Items.Add("Apr")
        cboPayMode19.Items.Add("May")
        cboPayMode19.Items.Add("Jun")
        cboPayMode19.Items.Add("Jul")
        cboPayMode19.Items.Add("Aug")
        cboPayMode19.Items.Add("Sep")
        cboPayMode19.Items.Add("Oct")
        cboPayMode19.Items.Add("Nov")
        cboPayMode19.Items.Add("Dec")
        cboPayMode19.Items.Add("Jan")
        cboPayMode19.Items.Add("Feb")
        cboPayMode19.Items.Add("Mar")

        ' None at 0 and Optional at 1 are the same here as on heads 04 and 06. Code that reads
        ' index 0 as no schedule and index 1 as optional works for head 04 and for heads 06 to 30,
        ' but not for head 05, where index 1 is Admission.
        cboPayMode20.Items.Add("None")
        cboPayMode20.Items.Add("Optional")
        cboPayMode20.Items.Add("Monthly")
        cboPayMode20.Items.Add("Apr")
        cboPayMode20.Items.Add("May")
        cboPayMode20.Items.Add("Jun")
        cboPayMode20.Items.Add("Jul")
        cboPayMode20.Items.Add("Aug")
        cboPayMode20.Items.Add("Sep")
        cboPayMode20.Items.Add("Oct")
        cboPayMode20.Items.Add("Nov")
        cboPayMode20.Items.Add("Dec")
        cboPayMode20.Items.Add("Jan")
        cboPayMode20.Items.Add("Feb")
        cboPayMode20.Items.Add("Mar")

        cboPayMode21.Items.Add("None")
        cboPayMode21.Items.Add("Optional")
        cboPayMode21.Items.Add("Monthly")
        cboPayMode21.Items.Add("Apr")
        cboPayMode21.Items.Add("May")
        cboPayMode21.Items.Add("Jun")
        cboPayMode21.Items.Add("Jul")
        cboPayMode21.Items.Add("Aug")
        cboPayMode21.Items.Add("Sep")
        cboPayMode21.Items.Add("Oct")
        cboPayMode21.Items.Add("Nov")
        cboPayMode21.Items.Add("Dec")
        cboPayMode21.Items.Add("Jan")
        cboPayMode21.Items.Add("Feb")
        cboPayMode21.Items.Add("Mar")

        ' Adding items does not select one. After AddItems the combo shows no choice until the
        ' user picks one or code sets Text or SelectedIndex.
        cboPayMode22.Items.Add("None")
        cboPayMode22.Items.Add("Optional")
        cboPayMode22.Items.Add("Monthly")
        cboPayMode22.Items.Add("Apr")
        cboPayMode22.Items.Add("May")
        cboPayMode22.Items.Add("Jun")
        cboPayMode22.Items.Add("Jul")
        cboPayMode22.Items.Add("Aug")
        cboPayMode22.Items.Add("Sep")
        cboPayMode22.Items.Add("Oct")
        cboPayMode22.Items.Add("Nov")
        cboPayMode22.Items.Add("Dec")
        cboPayMode22.Items.Add("Jan")
        cboPayMode22.Items.Add("Feb")
        cboPayMode22.Items.Add("Mar")

        cboPayMode23.Items.Add("None")
        cboPayMode23.Items.Add("Optional")
        cboPayMode23.Items.Add("Monthly")
        cboPayMode23.Items.Add("Apr")
        cboPayMode23.Items.Add("May")
        cboPayMode23.Items.Add("Jun")
        cboPayMode23.Items.Add("Jul")
        cboPayMode23.Items.Add("Aug")
        cboPayMode23.Items.Add("Sep")
        cboPayMode23.Items.Add("Oct")
        cboPayMode23.Items.Add("Nov")
        cboPayMode23.Items.Add("Dec")
        cboPayMode23.Items.Add("Jan")
        cboPayMode23.Items.Add("Feb")
        cboPayMode23.Items.Add("Mar")


        ' From here to head 30 the blocks differ only in the combo name. Copying a block means
        ' changing all 15 suffixes in it.
        cboPayMode24.Items.Add("None")
        cboPayMode24.Items.Add("Optional")
        cboPayMode24.Items.Add("Monthly")
        cboPayMode24.Items.Add("Apr")
        cboPayMode24.Items.Add("May")
        cboPayMode24.Items.Add("Jun")
        cboPayMode24.Items.Add("Jul")
        cboPayMode24.Items.Add("Aug")
        cboPayMode24.Items.Add("Sep")
        cboPayMode24.Items.Add("Oct")
        cboPayMode24.Items.Add("Nov")
        cboPayMode24.Items.Add("Dec")
        cboPayMode24.Items.Add("Jan")
        cboPayMode24.Items.Add("Feb")
        cboPayMode24.Items.Add("Mar")

        cboPayMode25.Items.Add("None")
        cboPayMode25.Items.Add("Optional")
        cboPayMode25.Items.Add("Monthly")
        cboPayMode25.Items.Add("Apr")
        cboPayMode25.Items.Add("May")
        cboPayMode25.Items.Add("Jun")
        cboPayMode25.Items.Add("Jul")
        cboPayMode25.Items.Add("Aug")
        cboPayMode25.Items.Add("Sep")
        cboPayMode25.Items.Add("Oct")
        cboPayMode25.Items.Add("Nov")
        cboPayMode25.Items.Add("Dec")
        cboPayMode25.Items.Add("Jan")
        cboPayMode25.Items.Add("Feb")
        cboPayMode25.Items.Add("Mar")

        cboPayMode26.Items.Add("None")
        cboPayMode26.Items.Add("Optional")
        cboPayMode26.Items.Add("Monthly")
        cboPayMode26.Items.Add("Apr")
        cboPayMode26.Items.Add("May")
        cboPayMode26.Items.Add("Jun")
        cboPayMode26.Items.Add("Jul")
        cboPayMode26.Items.Add("Aug")
        cboPayMode26.Items.Add("Sep")
        cboPayMode26.Items.Add("Oct")
        cboPayMode26.Items.Add("Nov")
        cboPayMode26.Items.Add("Dec")
        cboPayMode26.Items.Add("Jan")
        cboPayMode26.Items.Add("Feb")
        cboPayMode26.Items.Add("Mar")


        cboPayMode27.Items.Add("None")
        cboPayMode27.Items.Add("Optional")
        cboPayMode27.Items.Add("Monthly")
        cboPayMode27.Items.Add("Apr")
        cboPayMode27.Items.Add("May")
        cboPayMode27.Items.Add("Jun")
        cboPayMode27.Items.Add("Jul")
        cboPayMode27.Items.Add("Aug")
        cboPayMode27.Items.Add("Sep")
        cboPayMode27.Items.Add("Oct")
        cboPayMode27.Items.Add("Nov")
        cboPayMode27.Items.Add("Dec")
        cboPayMode27.Items.Add("Jan")
        cboPayMode27.Items.Add("Feb")
        cboPayMode27.Items.Add("Mar")

        cboPayMode28.Items.Add("None")
        cboPayMode28.Items.Add("Optional")
        cboPayMode28.Items.Add("Monthly")
        cboPayMode28.Items.Add("Apr")
        cboPayMode28.Items.Add("May")
        cboPayMode28.Items.Add("Jun")
        cboPayMode28.Items.Add("Jul")
        cboPayMode28.Items.Add("Aug")
        cboPayMode28.Items.Add("Sep")
        cboPayMode28.Items.Add("Oct")
        cboPayMode28.Items.Add("Nov")
        cboPayMode28.Items.Add("Dec")
        cboPayMode28.Items.Add("Jan")
        cboPayMode28.Items.Add("Feb")
        cboPayMode28.Items.Add("Mar")

        ' Head 29's entries pair with txtHead29, the second-to-last head tested in ClearText.
        cboPayMode29.Items.Add("None")
        cboPayMode29.Items.Add("Optional")
        cboPayMode29.Items.Add("Monthly")
        cboPayMode29.Items.Add("Apr")
        cboPayMode29.Items.Add("May")
        cboPayMode29.Items.Add("Jun")
        cboPayMode29.Items.Add("Jul")
        cboPayMode29.Items.Add("Aug")
        cboPayMode29.Items.Add("Sep")
        cboPayMode29.Items.Add("Oct")
        cboPayMode29.Items.Add("Nov")
        cboPayMode29.Items.Add("Dec")
        cboPayMode29.Items.Add("Jan")
        cboPayMode29.Items.Add("Feb")
        cboPayMode29.Items.Add("Mar")

        ' Head 30's block finishes the fill. AddItems returns nothing, so its only result is the
        ' Items of each combo.
        cboPayMode30.Items.Add("None")
        cboPayMode30.Items.Add("Optional")
        cboPayMode30.Items.Add("Monthly")
        cboPayMode30.Items.Add("Apr")
        cboPayMode30.Items.Add("May")
        cboPayMode30.Items.Add("Jun")
        cboPayMode30.Items.Add("Jul")
        cboPayMode30.Items.Add("Aug")
        cboPayMode30.Items.Add("Sep")
        cboPayMode30.Items.Add("Oct")
        cboPayMode30.Items.Add("Nov")
        cboPayMode30.Items.Add("Dec")
        cboPayMode30.Items.Add("Jan")
        cboPayMode30.Items.Add("Feb")
        ' After this last Add, heads 07 to 30 each have Count 15, head 02 has 19, head 04 has 14,
        ' head 03 has 4, head 05 has 3, head 06 has 2, and head 01 has 1.
        cboPayMode30.Items.Add("Mar")

    End Sub

End Class
