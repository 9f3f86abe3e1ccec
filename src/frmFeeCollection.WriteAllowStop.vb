' Toggles the fee-collection form between an editable state and a locked state. WriteAllow opens
' the thirty fee-head boxes and the student, date and serial inputs for typing, and WriteStop
' closes them again. Each head box is paired by number with a label, so txtHead07 follows lblPM07.
' Whether a head box changes depends on that label reading "Optional" and on the
' FeeCollectionReadOnly string. Because the two methods test that flag against opposite literals,
' optional heads follow both calls, while other heads follow only the call that matches the flag.
Imports System.Data.OleDb
Imports crystaldecisions.crystalreports.engine
Imports System.math
Imports time_zone
Imports System.Management

Partial Public Class frmFeeCollection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes the form editable. Each head box is unlocked when its label reads exactly "Optional"
    ''' or when FeeCollectionReadOnly holds the string "False". A box that meets neither test is
    ''' left in whatever state it already had.
    ''' </summary>
    Private Sub WriteAllow()
        ' Example: with lblPM01 reading "Optional" and the flag "True", the first test passes and
        ' txtHead01 is unlocked. With a different label text and the flag "True", both tests fail
        ' and txtHead01 stays locked. BackColor is set to white explicitly so the box looks the
        ' same whether or not it is read-only.
        If lblPM01.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead01.ReadOnly = False : txtHead01.BackColor = Color.White
        If lblPM02.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead02.ReadOnly = False : txtHead02.BackColor = Color.White
        If lblPM03.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead03.ReadOnly = False : txtHead03.BackColor = Color.White
        If lblPM04.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead04.ReadOnly = False : txtHead04.BackColor = Color.White
        If lblPM05.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead05.ReadOnly = False : txtHead05.BackColor = Color.White
        If lblPM06.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead06.ReadOnly = False : txtHead06.BackColor = Color.White
        If lblPM07.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead07.ReadOnly = False : txtHead07.BackColor = Color.White
        If lblPM08.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead08.ReadOnly = False : txtHead08.BackColor = Color.White
        If lblPM09.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead09.ReadOnly = False : txtHead09.BackColor = Color.White
        If lblPM10.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead10.ReadOnly = False : txtHead10.BackColor = Color.White
        If lblPM11.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead11.ReadOnly = False : txtHead11.BackColor = Color.White
        If lblPM12.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead12.ReadOnly = False : txtHead12.BackColor = Color.White
        If lblPM13.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead13.ReadOnly = False : txtHead13.BackColor = Color.White
        If lblPM14.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead14.ReadOnly = False : txtHead14.BackColor = Color.White
        If lblPM15.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead15.ReadOnly = False : txtHead15.BackColor = Color.White
        If lblPM16.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead16.ReadOnly = False : txtHead16.BackColor = Color.White
        If lblPM17.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead17.ReadOnly = False : txtHead17.BackColor = Color.White
        If lblPM18.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead18.ReadOnly = False : txtHead18.BackColor = Color.White
        If lblPM19.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead19.ReadOnly = False : txtHead19.BackColor = Color.White
        If lblPM20.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead20.ReadOnly = False : txtHead20.BackColor = Color.White
        If lblPM21.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead21.ReadOnly = False : txtHead21.BackColor = Color.White
        If lblPM22.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead22.ReadOnly = False : txtHead22.BackColor = Color.White
        If lblPM23.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead23.ReadOnly = False : txtHead23.BackColor = Color.White
        If lblPM24.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead24.ReadOnly = False : txtHead24.BackColor = Color.White
        If lblPM25.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead25.ReadOnly = False : txtHead25.BackColor = Color.White
        If lblPM26.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead26.ReadOnly = False : txtHead26.BackColor = Color.White
        If lblPM27.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead27.ReadOnly = False : txtHead27.BackColor = Color.White
        If lblPM28.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead28.ReadOnly = False : txtHead28.BackColor = Color.White
        If lblPM29.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead29.ReadOnly = False : txtHead29.BackColor = Color.White
        ' Rows 01 to 30 use the same rule. Adding or renumbering a head means matching the label
        ' and text box numbers here and in WriteStop.
        If lblPM30.Text = "Optional" Or FeeCollectionReadOnly = "False" Then txtHead30.ReadOnly = False : txtHead30.BackColor = Color.White

        ' The date picker and the selection combos are enabled with no condition, so every call to
        ' this method unlocks them, whatever the flag holds.
        dtpDated.Enabled = True
        cboName.Enabled = True
        cboFather.Enabled = True
        cboM1.Enabled = True
        cboM2.Enabled = True
        cboPrev.Enabled = True

        ' The admission number, the two serial boxes and the back-pay box become writable with no
        ' condition, just as the combos above do.
        txtAdmNo.ReadOnly = False
        txtSl1.ReadOnly = False
        txtSl2.ReadOnly = False
        txtBackPay.ReadOnly = False
    End Sub

    ''' <summary>
    ''' Locks the form. It mirrors WriteAllow, but a head box is locked when its label reads
    ''' "Optional" or the flag holds "True". With the flag "False", only the optional heads are
    ''' locked, and the other heads stay editable after this call. Any flag value other than "True"
    ''' or "False" means neither method changes the non-optional heads, so only the optional ones
    ''' toggle.
    ''' </summary>
    Private Sub WriteStop()
        ' The background is set to white here as well. A read-only text box would otherwise switch
        ' to the system control colour, and locked and unlocked heads would then look different.
        If lblPM01.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead01.ReadOnly = True : txtHead01.BackColor = Color.White
        If lblPM02.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead02.ReadOnly = True : txtHead02.BackColor = Color.White
        If lblPM03.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead03.ReadOnly = True : txtHead03.BackColor = Color.White
        If lblPM04.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead04.ReadOnly = True : txtHead04.BackColor = Color.White
        If lblPM05.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead05.ReadOnly = True : txtHead05.BackColor = Color.White
        If lblPM06.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead06.ReadOnly = True : txtHead06.BackColor = Color.White
        If lblPM07.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead07.ReadOnly = True : txtHead07.BackColor = Color.White
        If lblPM08.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead08.ReadOnly = True : txtHead08.BackColor = Color.White
        If lblPM09.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead09.ReadOnly = True : txtHead09.BackColor = Color.White
        If lblPM10.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead10.ReadOnly = True : txtHead10.BackColor = Color.White
        If lblPM11.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead11.ReadOnly = True : txtHead11.BackColor = Color.White
        If lblPM12.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead12.ReadOnly = True : txtHead12.BackColor = Color.White
        If lblPM13.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead13.ReadOnly = True : txtHead13.BackColor = Color.White
        If lblPM14.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead14.ReadOnly = True : txtHead14.BackColor = Color.White
        If lblPM15.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead15.ReadOnly = True : txtHead15.BackColor = Color.White
        If lblPM16.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead16.ReadOnly = True : txtHead16.BackColor = Color.White
        If lblPM17.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead17.ReadOnly = True : txtHead17.BackColor = Color.White
        If lblPM18.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead18.ReadOnly = True : txtHead18.BackColor = Color.White
        If lblPM19.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead19.ReadOnly = True : txtHead19.BackColor = Color.White
        If lblPM20.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead20.ReadOnly = True : txtHead20.BackColor = Color.White
        If lblPM21.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead21.ReadOnly = True : txtHead21.BackColor = Color.White
        If lblPM22.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead22.ReadOnly = True : txtHead22.BackColor = Color.White
        If lblPM23.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead23.ReadOnly = True : txtHead23.BackColor = Color.White
        If lblPM24.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead24.ReadOnly = True : txtHead24.BackColor = Color.White
        If lblPM25.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead25.ReadOnly = True : txtHead25.BackColor = Color.White
        If lblPM26.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead26.ReadOnly = True : txtHead26.BackColor = Color.White
        If lblPM27.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead27.ReadOnly = True : txtHead27.BackColor = Color.White
        If lblPM28.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead28.ReadOnly = True : txtHead28.BackColor = Color.White
        If lblPM29.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead29.ReadOnly = True : txtHead29.BackColor = Color.White
        ' As in WriteAllow, all thirty rows repeat one pattern, and the numbering must stay paired
        ' between the label and the text box.
        If lblPM30.Text = "Optional" Or FeeCollectionReadOnly = "True" Then txtHead30.ReadOnly = True : txtHead30.BackColor = Color.White

        ' Only the combos are disabled here. The date picker, which WriteAllow enables, is not
        ' changed by this method, so its Enabled state remains as the last caller left it.
        cboName.Enabled = False
        cboFather.Enabled = False
        cboM1.Enabled = False
        cboM2.Enabled = False
        cboPrev.Enabled = False
        ' These four boxes become read-only with no condition, reversing exactly the four that
        ' WriteAllow opens.
        txtAdmNo.ReadOnly = True
        txtSl1.ReadOnly = True
        txtSl2.ReadOnly = True
        txtBackPay.ReadOnly = True
    End Sub
End Class
