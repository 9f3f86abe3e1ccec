Option Strict Off
Option Explicit On

Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryCompanyDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FPrefixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFPrefix
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FProprietorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFProprietor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FAddress1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFAddress1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FAddress2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFAddress2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FCityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFCity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FTINNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFTINNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FCSTNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFCSTNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FMobileNo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFMobileNo1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FMobileNo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFMobileNo2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FDLNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFDLNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FEmailIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFEmailId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CAEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FWebsiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFWebsite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FNatureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFNature
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FYear1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFYear1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FYear2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFYear2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Logo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogo1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Signature1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSignature1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Signature2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSignature2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Background1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBackground1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FH1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFH1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FH2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFH2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FH3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFH3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FH4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFH4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FH5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFH5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FF1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFF1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FF2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFF2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FF3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFF3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FF4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFF4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FF5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFF5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FNLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFNL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FCLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFCL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrintNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FGSTINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFGSTIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FStateCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFStateCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As QryCompanyRow
            Get
                Return CType(Me.Rows(index),QryCompanyRow)
            End Get
        End Property
        
        Public Event QryCompanyRowChanging As QryCompanyRowChangeEventHandler
        
        Public Event QryCompanyRowChanged As QryCompanyRowChangeEventHandler
        
        Public Event QryCompanyRowDeleting As QryCompanyRowChangeEventHandler
        
        Public Event QryCompanyRowDeleted As QryCompanyRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQryCompanyRow(ByVal row As QryCompanyRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
         Public Overloads Function AddQryCompanyRow( _
                     ByVal FirmId As String,  _
                     ByVal FirmName As String,  _
                     ByVal FPrefix As String,  _
                     ByVal FProprietor As String,  _
                     ByVal FAddress1 As String,  _
                     ByVal FAddress2 As String,  _
                     ByVal FCity As String,  _
                     ByVal FTINNo As String,  _
                     ByVal FCSTNo As String,  _
                     ByVal FMobileNo1 As String,  _
                     ByVal FMobileNo2 As String,  _
                     ByVal FDLNo As String,  _
                     ByVal FEmailId As String,  _
                     ByVal CAEmail As String,  _
                     ByVal FWebsite As String,  _
                     ByVal FNature As String,  _
                     ByVal FStatus As String,  _
                     ByVal FYear1 As Date,  _
                     ByVal FYear2 As Date,  _
                     ByVal Logo1() As Byte,  _
                     ByVal Signature1() As Byte,  _
                     ByVal Signature2() As Byte,  _
                     ByVal Background1() As Byte,  _
                     ByVal FH1 As String,  _
                     ByVal FH2 As String,  _
                     ByVal FH3 As String,  _
                     ByVal FH4 As String,  _
                     ByVal FH5 As String,  _
                     ByVal FF1 As String,  _
                     ByVal FF2 As String,  _
                     ByVal FF3 As String,  _
                     ByVal FF4 As String,  _
                     ByVal FF5 As String,  _
                     ByVal RNo As String,  _
                     ByVal FNL As String,  _
                     ByVal FCL As String,  _
                     ByVal PrintNo As String,  _
                     ByVal FGSTIN As String,  _
                     ByVal FState As String,  _
                     ByVal FStateCode As String) As QryCompanyRow
            Dim rowQryCompanyRow As QryCompanyRow = CType(Me.NewRow,QryCompanyRow)
            Dim columnValuesArray() As Object = New Object() {FirmId, FirmName, FPrefix, FProprietor, FAddress1, FAddress2, FCity, FTINNo, FCSTNo, FMobileNo1, FMobileNo2, FDLNo, FEmailId, CAEmail, FWebsite, FNature, FStatus, FYear1, FYear2, Logo1, Signature1, Signature2, Background1, FH1, FH2, FH3, FH4, FH5, FF1, FF2, FF3, FF4, FF5, RNo, FNL, FCL, PrintNo, FGSTIN, FState, FStateCode}
            rowQryCompanyRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQryCompanyRow)
            Return rowQryCompanyRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QryCompanyDataTable = CType(MyBase.Clone,QryCompanyDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QryCompanyDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFirmId = Me.Columns("FirmId")
            Me.columnFirmName = Me.Columns("FirmName")
            Me.columnFPrefix = Me.Columns("FPrefix")
            Me.columnFProprietor = Me.Columns("FProprietor")
            Me.columnFAddress1 = Me.Columns("FAddress1")
            Me.columnFAddress2 = Me.Columns("FAddress2")
            Me.columnFCity = Me.Columns("FCity")
            Me.columnFTINNo = Me.Columns("FTINNo")
            Me.columnFCSTNo = Me.Columns("FCSTNo")
            Me.columnFMobileNo1 = Me.Columns("FMobileNo1")
            Me.columnFMobileNo2 = Me.Columns("FMobileNo2")
            Me.columnFDLNo = Me.Columns("FDLNo")
            Me.columnFEmailId = Me.Columns("FEmailId")
            Me.columnCAEmail = Me.Columns("CAEmail")
            Me.columnFWebsite = Me.Columns("FWebsite")
            Me.columnFNature = Me.Columns("FNature")
            Me.columnFStatus = Me.Columns("FStatus")
            Me.columnFYear1 = Me.Columns("FYear1")
            Me.columnFYear2 = Me.Columns("FYear2")
            Me.columnLogo1 = Me.Columns("Logo1")
            Me.columnSignature1 = Me.Columns("Signature1")
            Me.columnSignature2 = Me.Columns("Signature2")
            Me.columnBackground1 = Me.Columns("Background1")
            Me.columnFH1 = Me.Columns("FH1")
            Me.columnFH2 = Me.Columns("FH2")
            Me.columnFH3 = Me.Columns("FH3")
            Me.columnFH4 = Me.Columns("FH4")
            Me.columnFH5 = Me.Columns("FH5")
            Me.columnFF1 = Me.Columns("FF1")
            Me.columnFF2 = Me.Columns("FF2")
            Me.columnFF3 = Me.Columns("FF3")
            Me.columnFF4 = Me.Columns("FF4")
            Me.columnFF5 = Me.Columns("FF5")
            Me.columnRNo = Me.Columns("RNo")
            Me.columnFNL = Me.Columns("FNL")
            Me.columnFCL = Me.Columns("FCL")
            Me.columnPrintNo = Me.Columns("PrintNo")
            Me.columnFGSTIN = Me.Columns("FGSTIN")
            Me.columnFState = Me.Columns("FState")
            Me.columnFStateCode = Me.Columns("FStateCode")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFirmId = New Global.System.Data.DataColumn("FirmId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFirmId)
            Me.columnFirmName = New Global.System.Data.DataColumn("FirmName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFirmName)
            Me.columnFPrefix = New Global.System.Data.DataColumn("FPrefix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFPrefix)
            Me.columnFProprietor = New Global.System.Data.DataColumn("FProprietor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFProprietor)
            Me.columnFAddress1 = New Global.System.Data.DataColumn("FAddress1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFAddress1)
            Me.columnFAddress2 = New Global.System.Data.DataColumn("FAddress2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFAddress2)
            Me.columnFCity = New Global.System.Data.DataColumn("FCity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFCity)
            Me.columnFTINNo = New Global.System.Data.DataColumn("FTINNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFTINNo)
            Me.columnFCSTNo = New Global.System.Data.DataColumn("FCSTNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFCSTNo)
            Me.columnFMobileNo1 = New Global.System.Data.DataColumn("FMobileNo1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFMobileNo1)
            Me.columnFMobileNo2 = New Global.System.Data.DataColumn("FMobileNo2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFMobileNo2)
            Me.columnFDLNo = New Global.System.Data.DataColumn("FDLNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFDLNo)
            Me.columnFEmailId = New Global.System.Data.DataColumn("FEmailId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFEmailId)
            Me.columnCAEmail = New Global.System.Data.DataColumn("CAEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCAEmail)
            Me.columnFWebsite = New Global.System.Data.DataColumn("FWebsite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFWebsite)
            Me.columnFNature = New Global.System.Data.DataColumn("FNature", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFNature)
            Me.columnFStatus = New Global.System.Data.DataColumn("FStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFStatus)
            Me.columnFYear1 = New Global.System.Data.DataColumn("FYear1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFYear1)
            Me.columnFYear2 = New Global.System.Data.DataColumn("FYear2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFYear2)
            Me.columnLogo1 = New Global.System.Data.DataColumn("Logo1", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLogo1)
            Me.columnSignature1 = New Global.System.Data.DataColumn("Signature1", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSignature1)
            Me.columnSignature2 = New Global.System.Data.DataColumn("Signature2", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSignature2)
            Me.columnBackground1 = New Global.System.Data.DataColumn("Background1", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnBackground1)
            Me.columnFH1 = New Global.System.Data.DataColumn("FH1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFH1)
            Me.columnFH2 = New Global.System.Data.DataColumn("FH2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFH2)
            Me.columnFH3 = New Global.System.Data.DataColumn("FH3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFH3)
            Me.columnFH4 = New Global.System.Data.DataColumn("FH4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFH4)
            Me.columnFH5 = New Global.System.Data.DataColumn("FH5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFH5)
            Me.columnFF1 = New Global.System.Data.DataColumn("FF1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFF1)
            Me.columnFF2 = New Global.System.Data.DataColumn("FF2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFF2)
            Me.columnFF3 = New Global.System.Data.DataColumn("FF3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFF3)
            Me.columnFF4 = New Global.System.Data.DataColumn("FF4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFF4)
            Me.columnFF5 = New Global.System.Data.DataColumn("FF5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFF5)
            Me.columnRNo = New Global.System.Data.DataColumn("RNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRNo)
            Me.columnFNL = New Global.System.Data.DataColumn("FNL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFNL)
            Me.columnFCL = New Global.System.Data.DataColumn("FCL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFCL)
            Me.columnPrintNo = New Global.System.Data.DataColumn("PrintNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPrintNo)
            Me.columnFGSTIN = New Global.System.Data.DataColumn("FGSTIN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFGSTIN)
            Me.columnFState = New Global.System.Data.DataColumn("FState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFState)
            Me.columnFStateCode = New Global.System.Data.DataColumn("FStateCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFStateCode)
            Me.columnFirmId.MaxLength = 50
            Me.columnFirmName.MaxLength = 255
            Me.columnFPrefix.MaxLength = 255
            Me.columnFProprietor.MaxLength = 255
            Me.columnFAddress1.MaxLength = 255
            Me.columnFAddress2.MaxLength = 255
            Me.columnFCity.MaxLength = 255
            Me.columnFTINNo.MaxLength = 255
            Me.columnFCSTNo.MaxLength = 255
            Me.columnFMobileNo1.MaxLength = 255
            Me.columnFMobileNo2.MaxLength = 255
            Me.columnFDLNo.MaxLength = 255
            Me.columnFEmailId.MaxLength = 255
            Me.columnCAEmail.MaxLength = 255
            Me.columnFWebsite.MaxLength = 255
            Me.columnFNature.MaxLength = 255
            Me.columnFStatus.MaxLength = 255
            Me.columnFH1.MaxLength = 255
            Me.columnFH2.MaxLength = 255
            Me.columnFH3.MaxLength = 255
            Me.columnFH4.MaxLength = 255
            Me.columnFH5.MaxLength = 255
            Me.columnFF1.MaxLength = 255
            Me.columnFF2.MaxLength = 255
            Me.columnFF3.MaxLength = 255
            Me.columnFF4.MaxLength = 255
            Me.columnFF5.MaxLength = 255
            Me.columnRNo.MaxLength = 255
            Me.columnFNL.MaxLength = 255
            Me.columnFCL.MaxLength = 255
            Me.columnPrintNo.MaxLength = 255
            Me.columnFGSTIN.MaxLength = 100
            Me.columnFState.MaxLength = 100
            Me.columnFStateCode.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQryCompanyRow() As QryCompanyRow
            Return CType(Me.NewRow,QryCompanyRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QryCompanyRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QryCompanyRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent QryCompanyRowChanged(Me, New QryCompanyRowChangeEvent(CType(e.Row,QryCompanyRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent QryCompanyRowChanging(Me, New QryCompanyRowChangeEvent(CType(e.Row,QryCompanyRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent QryCompanyRowDeleted(Me, New QryCompanyRowChangeEvent(CType(e.Row,QryCompanyRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent QryCompanyRowDeleting(Me, New QryCompanyRowChangeEvent(CType(e.Row,QryCompanyRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveQryCompanyRow(ByVal row As QryCompanyRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DataSet5 = New DataSet5
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "QryCompanyDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class QryLetterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFirmId As Global.System.Data.DataColumn
        
        Private columnUIdNew As Global.System.Data.DataColumn
        
        Private columnUNameNew As Global.System.Data.DataColumn
        
        Private columnUIdUpdate As Global.System.Data.DataColumn
        
        Private columnUNameUpdate As Global.System.Data.DataColumn
        
        Private columnUIdDelete As Global.System.Data.DataColumn
        
        Private columnUNameDelete As Global.System.Data.DataColumn
        
        Private columnRefNo As Global.System.Data.DataColumn
        
        Private columnLetterNo As Global.System.Data.DataColumn
        
        Private columnDated As Global.System.Data.DataColumn
        
        Private columnTo1 As Global.System.Data.DataColumn
        
        Private columnMatter As Global.System.Data.DataColumn
        
        Private columnDeleteMode As Global.System.Data.DataColumn
        
        Private columnDateTime1 As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "QryLetter"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
    End Class
    
End Class
