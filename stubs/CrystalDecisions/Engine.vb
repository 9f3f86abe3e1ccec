' Stand-in for CrystalDecisions.CrystalReports.Engine (SAP Crystal Reports for .NET), which no
' registry serves here. A report keeps the data it is handed (SetDataSource), as plain tables; it
' has no layout (the .rpt files are not in the repository), so it draws nothing: the viewer
' (CrystalDecisions.Windows.Forms.CrystalReportViewer) shows these tables as they are, and Export
' writes them to the file named, as text.
Imports System.ComponentModel
Imports System.IO
Imports System.Text

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private mResourceName As String = ""
        Private ReadOnly mDefinition As New ReportDefinition
        Private ReadOnly mDatabase As New Database
        Private ReadOnly mExportOptions As New CrystalDecisions.[Shared].ExportOptions
        Private mSource As New List(Of DataTable)

        ''' <summary>Name of the layout (.rpt) the report was generated from.</summary>
        Public Overridable Property ResourceName As String
            Get
                Return mResourceName
            End Get
            Set(ByVal value As String)
                mResourceName = value
            End Set
        End Property

        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                Return mDefinition
            End Get
        End Property

        Public ReadOnly Property Database As Database
            Get
                Return mDatabase
            End Get
        End Property

        Public ReadOnly Property ExportOptions As CrystalDecisions.[Shared].ExportOptions
            Get
                Return mExportOptions
            End Get
        End Property

        ''' <summary>Hands the report its data (DataSet, DataTable, DataView, IDataReader or a list).</summary>
        Public Sub SetDataSource(ByVal val As Object)
            mSource = Table.ToTables(val)
        End Sub

        ''' <summary>Lets go of the data handed to the report.</summary>
        Public Sub Close()
            mSource = New List(Of DataTable)
        End Sub

        ''' <summary>Every table handed to the report, in the order given: first the report's own
        ''' data source, then each of its database tables' sources.</summary>
        Friend Function HandedTables() As List(Of DataTable)
            Dim all As New List(Of DataTable)(mSource)
            For Each t As Table In mDatabase.Tables.Items
                all.AddRange(t.Data)
            Next
            Return all
        End Function

        ''' <summary>Writes the data handed to the report to ExportOptions' disk file, as text:
        ''' per table its name, a header line and one comma-separated line per row.</summary>
        Public Sub Export()
            Dim disk = TryCast(mExportOptions.DestinationOptions, CrystalDecisions.[Shared].DiskFileDestinationOptions)
            If mExportOptions.ExportDestinationType <> CrystalDecisions.[Shared].ExportDestinationType.DiskFile OrElse disk Is Nothing OrElse String.IsNullOrEmpty(disk.DiskFileName) Then
                Throw New InvalidOperationException("Export: no disk file is set in ExportOptions.")
            End If
            Dim sb As New StringBuilder
            sb.AppendLine(ResourceName)
            For Each dt As DataTable In HandedTables()
                sb.AppendLine()
                sb.AppendLine(dt.TableName)
                Dim cells As New List(Of String)
                For Each c As DataColumn In dt.Columns
                    cells.Add(Csv(c.ColumnName))
                Next
                sb.AppendLine(String.Join(",", cells))
                For Each r As DataRow In dt.Rows
                    cells.Clear()
                    For Each v In r.ItemArray
                        cells.Add(Csv(If(IsDBNull(v), "", Convert.ToString(v))))
                    Next
                    sb.AppendLine(String.Join(",", cells))
                Next
            Next
            File.WriteAllText(disk.DiskFileName, sb.ToString(), Encoding.UTF8)
        End Sub

        Private Shared Function Csv(ByVal s As String) As String
            If s.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
                Return """" & s.Replace("""", """""") & """"
            End If
            Return s
        End Function
    End Class

    ''' <summary>Base of every generated report class (CryX).</summary>
    Public Class ReportClass
        Inherits ReportDocument
    End Class

    Public Class ReportDefinition
        Private ReadOnly mSections As New Sections

        Public ReadOnly Property Sections As Sections
            Get
                Return mSections
            End Get
        End Property
    End Class

    ''' <summary>The report's sections by position. With no layout at hand, a section is made the
    ''' first time its position is asked for.</summary>
    Public Class Sections
        Private ReadOnly mItems As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                If index < 0 Then Throw New ArgumentOutOfRangeException("index")
                While mItems.Count <= index
                    mItems.Add(New Section("Section" & (mItems.Count + 1)))
                End While
                Return mItems(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return mItems.Count
            End Get
        End Property
    End Class

    Public Class Section
        Private ReadOnly mName As String

        Friend Sub New(ByVal name As String)
            mName = name
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return mName
            End Get
        End Property
    End Class

    Public Class Database
        Private ReadOnly mTables As New Tables

        Public ReadOnly Property Tables As Tables
            Get
                Return mTables
            End Get
        End Property
    End Class

    ''' <summary>The report's database tables by position; with no layout at hand, a table is made
    ''' the first time its position is asked for.</summary>
    Public Class Tables
        Friend ReadOnly Items As New List(Of Table)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Table
            Get
                If index < 0 Then Throw New ArgumentOutOfRangeException("index")
                While Items.Count <= index
                    Items.Add(New Table)
                End While
                Return Items(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
    End Class

    Public Class Table
        Friend Data As New List(Of DataTable)

        ''' <summary>Hands this table its data; a copy is kept, as the report engine reads it at once.</summary>
        Public Sub SetDataSource(ByVal val As Object)
            Data = ToTables(val)
        End Sub

        Friend Shared Function ToTables(ByVal val As Object) As List(Of DataTable)
            Dim list As New List(Of DataTable)
            If val Is Nothing Then Return list
            If TypeOf val Is DataSet Then
                For Each dt As DataTable In DirectCast(val, DataSet).Tables
                    list.Add(dt.Copy())
                Next
            ElseIf TypeOf val Is DataTable Then
                list.Add(DirectCast(val, DataTable).Copy())
            ElseIf TypeOf val Is DataView Then
                list.Add(DirectCast(val, DataView).ToTable())
            ElseIf TypeOf val Is IDataReader Then
                Dim dt As New DataTable("Table")
                dt.Load(DirectCast(val, IDataReader))
                list.Add(dt)
            ElseIf TypeOf val Is IEnumerable AndAlso Not TypeOf val Is String Then
                list.Add(FromObjects(DirectCast(val, IEnumerable)))
            Else
                list.Add(FromObjects(New Object() {val}))
            End If
            Return list
        End Function

        ' One row per item: its public properties as columns, or a single Value column for plain values.
        Private Shared Function FromObjects(ByVal items As IEnumerable) As DataTable
            Dim dt As New DataTable("Table")
            Dim props As PropertyDescriptorCollection = Nothing
            For Each o In items
                If props Is Nothing Then
                    If o Is Nothing OrElse o.GetType().IsPrimitive OrElse TypeOf o Is String OrElse TypeOf o Is Decimal OrElse TypeOf o Is Date Then
                        props = New PropertyDescriptorCollection(New PropertyDescriptor() {})
                        dt.Columns.Add("Value", GetType(Object))
                    Else
                        props = TypeDescriptor.GetProperties(o)
                        For Each p As PropertyDescriptor In props
                            dt.Columns.Add(p.Name, GetType(Object))
                        Next
                    End If
                End If
                Dim r = dt.NewRow()
                If props.Count = 0 Then
                    r(0) = If(o, DBNull.Value)
                Else
                    For Each p As PropertyDescriptor In props
                        r(p.Name) = If(p.GetValue(o), DBNull.Value)
                    Next
                End If
                dt.Rows.Add(r)
            Next
            Return dt
        End Function
    End Class

End Namespace
