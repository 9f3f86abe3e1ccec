Imports System.Data.OleDb
Partial Public Class frmFeeHead
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' InitializeComponent must run first, because the Load handler and Save read and write the
    ''' designer-created controls, which are Nothing until it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs when the form is first loaded, before it is shown. lblMsg is cleared last, so the form
    ''' opens with no status text even if the calls before it set one.
    ''' </summary>
    Private Sub frmFeeHead_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddItems()
        ' The query has no WHERE clause, so LoadHead is given every row of tblFeeHead. Save keeps
        ' the table to the one row that holds all thirty heads.
        LoadHead("Select * from tblFeeHead")
        lblMsg.Text = ""
    End Sub

    ''' <summary>
    ''' Writes the thirty head names and their pay modes to the single settings row of tblFeeHead,
    ''' adding the row the first time.
    ''' </summary>
    Private Sub Save()
        Try
            Dim cmd As OleDbCommand
            ' When isidexist reports False for the count query, the table is treated as empty and
            ' a new row is inserted. Otherwise the existing row is updated.
            If isidexist("select count(*) from tblFeeHead") = False Then
                cmd = New OleDbCommand("insert into tblFeeHead(Head01,Head02,Head03,Head04,Head05,Head06,Head07,Head08,Head09,Head10,Head11,Head12,Head13,Head14,Head15,Head16,Head17,Head18,Head19,Head20,Head21,Head22,Head23,Head24,Head25,Head26,Head27,Head28,Head29,Head30,PayMode01,PayMode02,PayMode03,PayMode04,PayMode05,PayMode06,PayMode07,PayMode08,PayMode09,PayMode10,PayMode11,PayMode12,PayMode13,PayMode14,PayMode15,PayMode16,PayMode17,PayMode18,PayMode19,PayMode20,PayMode21,PayMode22,PayMode23,PayMode24,PayMode25,PayMode26,PayMode27,PayMode28,PayMode29,PayMode30) values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", conSoft)
            Else
                ' The update has no WHERE clause, so it sets these sixty columns on every row in
                ' tblFeeHead.
                cmd = New OleDbCommand("update tblFeeHead set Head01=?,Head02=?,Head03=?,Head04=?,Head05=?,Head06=?,Head07=?,Head08=?,Head09=?,Head10=?,Head11=?,Head12=?,Head13=?,Head14=?,Head15=?,Head16=?,Head17=?,Head18=?,Head19=?,Head20=?,Head21=?,Head22=?,Head23=?,Head24=?,Head25=?,Head26=?,Head27=?,Head28=?,Head29=?,Head30=?,PayMode01=?,PayMode02=?,PayMode03=?,PayMode04=?,PayMode05=?,PayMode06=?,PayMode07=?,PayMode08=?,PayMode09=?,PayMode10=?,PayMode11=?,PayMode12=?,PayMode13=?,PayMode14=?,PayMode15=?,PayMode16=?,PayMode17=?,PayMode18=?,PayMode19=?,PayMode20=?,PayMode21=?,PayMode22=?,PayMode23=?,PayMode24=?,PayMode25=?,PayMode26=?,PayMode27=?,PayMode28=?,PayMode29=?,PayMode30=?", conSoft)
            End If
            ' OleDb binds ? placeholders by position, not by parameter name. These sixty calls
            ' must therefore stay in the same order as the columns, Head01 to Head30 and then
            ' PayMode01 to PayMode30. Both statements list the columns in that order, which lets
            ' one parameter list serve either branch. For example, cboPayMode01.Text is the 31st
            ' value added, so it fills the 31st placeholder, PayMode01.
            cmd.Parameters.AddWithValue("Head01", txtHead01.Text)
            cmd.Parameters.AddWithValue("Head02", txtHead02.Text)
            cmd.Parameters.AddWithValue("Head03", txtHead03.Text)
            cmd.Parameters.AddWithValue("Head04", txtHead04.Text)
            cmd.Parameters.AddWithValue("Head05", txtHead05.Text)
            cmd.Parameters.AddWithValue("Head06", txtHead06.Text)
            cmd.Parameters.AddWithValue("Head07", txtHead07.Text)
            cmd.Parameters.AddWithValue("Head08", txtHead08.Text)
            cmd.Parameters.AddWithValue("Head09", txtHead09.Text)
            cmd.Parameters.AddWithValue("Head10", txtHead10.Text)
            cmd.Parameters.AddWithValue("Head11", txtHead11.Text)
            cmd.Parameters.AddWithValue("Head12", txtHead12.Text)
            cmd.Parameters.AddWithValue("Head13", txtHead13.Text)
            cmd.Parameters.AddWithValue("Head14", txtHead14.Text)
            cmd.Parameters.AddWithValue("Head15", txtHead15.Text)
            cmd.Parameters.AddWithValue("Head16", txtHead16.Text)
            cmd.Parameters.AddWithValue("Head17", txtHead17.Text)
            cmd.Parameters.AddWithValue("Head18", txtHead18.Text)
            cmd.Parameters.AddWithValue("Head19", txtHead19.Text)
            cmd.Parameters.AddWithValue("Head20", txtHead20.Text)
            cmd.Parameters.AddWithValue("Head21", txtHead21.Text)
            cmd.Parameters.AddWithValue("Head22", txtHead22.Text)
            cmd.Parameters.AddWithValue("Head23", txtHead23.Text)
            cmd.Parameters.AddWithValue("Head24", txtHead24.Text)
            cmd.Parameters.AddWithValue("Head25", txtHead25.Text)
            cmd.Parameters.AddWithValue("Head26", txtHead26.Text)
            cmd.Parameters.AddWithValue("Head27", txtHead27.Text)
            cmd.Parameters.AddWithValue("Head28", txtHead28.Text)
            cmd.Parameters.AddWithValue("Head29", txtHead29.Text)
            cmd.Parameters.AddWithValue("Head30", txtHead30.Text)
            ' A combo box's Text is what the box currently displays. A box with nothing shown
            ' therefore saves an empty string rather than a null.
            cmd.Parameters.AddWithValue("PayMode01", cboPayMode01.Text)
            cmd.Parameters.AddWithValue("PayMode02", cboPayMode02.Text)
            cmd.Parameters.AddWithValue("PayMode03", cboPayMode03.Text)
            cmd.Parameters.AddWithValue("PayMode04", cboPayMode04.Text)
            cmd.Parameters.AddWithValue("PayMode05", cboPayMode05.Text)
            cmd.Parameters.AddWithValue("PayMode06", cboPayMode06.Text)
            cmd.Parameters.AddWithValue("PayMode07", cboPayMode07.Text)
            cmd.Parameters.AddWithValue("PayMode08", cboPayMode08.Text)
            cmd.Parameters.AddWithValue("PayMode09", cboPayMode09.Text)
            cmd.Parameters.AddWithValue("PayMode10", cboPayMode10.Text)
            cmd.Parameters.AddWithValue("PayMode11", cboPayMode11.Text)
            cmd.Parameters.AddWithValue("PayMode12", cboPayMode12.Text)
            cmd.Parameters.AddWithValue("PayMode13", cboPayMode13.Text)
            cmd.Parameters.AddWithValue("PayMode14", cboPayMode14.Text)
            cmd.Parameters.AddWithValue("PayMode15", cboPayMode15.Text)
            cmd.Parameters.AddWithValue("PayMode16", cboPayMode16.Text)
            cmd.Parameters.AddWithValue("PayMode17", cboPayMode17.Text)
            cmd.Parameters.AddWithValue("PayMode18", cboPayMode18.Text)
            cmd.Parameters.AddWithValue("PayMode19", cboPayMode19.Text)
            cmd.Parameters.AddWithValue("PayMode20", cboPayMode20.Text)
            cmd.Parameters.AddWithValue("PayMode21", cboPayMode21.Text)
            cmd.Parameters.AddWithValue("PayMode22", cboPayMode22.Text)
            cmd.Parameters.AddWithValue("PayMode23", cboPayMode23.Text)
            cmd.Parameters.AddWithValue("PayMode24", cboPayMode24.Text)
            cmd.Parameters.AddWithValue("PayMode25", cboPayMode25.Text)
            cmd.Parameters.AddWithValue("PayMode26", cboPayMode26.Text)
            cmd.Parameters.AddWithValue("PayMode27", cboPayMode27.Text)
            cmd.Parameters.AddWithValue("PayMode28", cboPayMode28.Text)
            cmd.Parameters.AddWithValue("PayMode29", cboPayMode29.Text)
            cmd.Parameters.AddWithValue("PayMode30", cboPayMode30.Text)
            ' conSoft is shared and may already be open from earlier work, so it is opened only
            ' when closed. It is left open afterwards for later callers.
            If conSoft.State = ConnectionState.Closed Then conSoft.Open()
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            ' This line is reached only after ExecuteNonQuery returns without throwing, so the
            ' success text never appears for a failed save.
            lblMsg.Text = "Save successfully."
        Catch ex As Exception
            ' Any failure in the Try block lands here: choosing the statement, opening the
            ' connection, or executing. The exception text is shown in a message box and lblMsg is
            ' left as it was.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
