' Stand-in for System.Management (WMI), which Mono does not implement (it throws
' NotImplementedException). Compiled into the program, it answers the WMI classes the program
' reads from this machine's own facts:
'   Win32_Processor.ProcessorId  - one instance per physical processor in /proc/cpuinfo; the id is
'                                  what Windows shows: CPUID leaf 1 EDX then EAX as 16 hex digits,
'                                  EDX from the feature flags, EAX from family/model/stepping.
'   Win32_BaseBoard.SerialNumber - /sys/class/dmi/id/board_serial.
'   Win32_DiskDrive.SerialNumber - one instance per disk in /sys/block that has a device; its
'                                  serial from /sys/block/X/serial or /sys/block/X/device/serial.
' Where the machine does not tell, the value is the empty string.
Imports System.IO
Imports System.Text.RegularExpressions

Namespace Global.System.Management

    Public Class ManagementException
        Inherits SystemException
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class PropertyData
        Private ReadOnly _name As String
        Private ReadOnly _value As Object

        Friend Sub New(name As String, value As Object)
            _name = name
            _value = value
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _name
            End Get
        End Property

        Public ReadOnly Property Value As Object
            Get
                Return _value
            End Get
        End Property
    End Class

    Public Class PropertyDataCollection
        Implements IEnumerable
        Private ReadOnly _items As New List(Of PropertyData)

        Friend Sub Add(p As PropertyData)
            _items.Add(p)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(propertyName As String) As PropertyData
            Get
                For Each p As PropertyData In _items
                    If String.Equals(p.Name, propertyName, StringComparison.OrdinalIgnoreCase) Then Return p
                Next
                Throw New ManagementException("Not found")
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    Public Class ManagementBaseObject
        Private ReadOnly _properties As New PropertyDataCollection()
        Private ReadOnly _className As String

        Friend Sub New(className As String, values As IDictionary(Of String, Object), selected As ICollection(Of String))
            _className = className
            For Each kv As KeyValuePair(Of String, Object) In values
                If selected Is Nothing OrElse selected.Any(Function(s) String.Equals(s, kv.Key, StringComparison.OrdinalIgnoreCase)) Then
                    _properties.Add(New PropertyData(kv.Key, kv.Value))
                End If
            Next
        End Sub

        Public ReadOnly Property ClassName As String
            Get
                Return _className
            End Get
        End Property

        Public ReadOnly Property Properties As PropertyDataCollection
            Get
                Return _properties
            End Get
        End Property

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Return _properties(propertyName).Value
            End Get
        End Property

        Public Function GetPropertyValue(propertyName As String) As Object
            Return _properties(propertyName).Value
        End Function
    End Class

    Public Class ManagementObject
        Inherits ManagementBaseObject

        Friend Sub New(className As String, values As IDictionary(Of String, Object), selected As ICollection(Of String))
            MyBase.New(className, values, selected)
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable, IDisposable
        Private ReadOnly _items As List(Of ManagementObject)

        Friend Sub New(items As List(Of ManagementObject))
            _items = items
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementClass
        Private ReadOnly _path As String

        Public Sub New(path As String)
            _path = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Dim name As String = _path
            If name.Contains(":") Then name = name.Substring(name.LastIndexOf(":"c) + 1)
            Return New ManagementObjectCollection(Machine.Instances(name, Nothing))
        End Function
    End Class

    Public Class ManagementObjectSearcher
        Implements IDisposable
        Private ReadOnly _query As String

        Public Sub New(queryString As String)
            _query = queryString
        End Sub

        Public Sub New(scope As String, queryString As String)
            ' The scope argument is ignored, and every query is answered from this machine. The
            ' framework's searcher instead runs the query in the WMI namespace that the scope
            ' names.
            _query = queryString
        End Sub

        ''' <summary>Runs "SELECT * | a, b FROM class" (no WHERE is used by the program).</summary>
        Public Function [Get]() As ManagementObjectCollection
            ' Only a bare field list or * followed by FROM and one class name matches. A WHERE
            ' clause or any other WQL form fails this pattern and throws "Invalid query" here,
            ' whereas the framework's searcher accepts it.
            Dim m As Match = Regex.Match(_query, "^\s*select\s+(.+?)\s+from\s+(\w+)\s*$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New ManagementException("Invalid query")
            Dim fields As String = m.Groups(1).Value.Trim()
            Dim selected As ICollection(Of String) = Nothing
            If fields <> "*" Then selected = fields.Split(","c).Select(Function(f) f.Trim()).ToList()
            Return New ManagementObjectCollection(Machine.Instances(m.Groups(2).Value, selected))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>The facts of this machine behind the WMI classes.</summary>
    Friend NotInheritable Class Machine

        Friend Shared Function Instances(className As String, selected As ICollection(Of String)) As List(Of ManagementObject)
            Dim rows As New List(Of Dictionary(Of String, Object))
            ' Each instance carries only the single property listed for its class. Asking for any
            ' other property throws "Not found" from the collection, unlike Windows, where these
            ' classes expose many more properties.
            Select Case className.ToLowerInvariant()
                Case "win32_processor"
                    For Each cpu As Dictionary(Of String, String) In Processors()
                        rows.Add(New Dictionary(Of String, Object) From {{"ProcessorId", ProcessorId(cpu)}})
                    Next
                Case "win32_baseboard"
                    rows.Add(New Dictionary(Of String, Object) From {{"SerialNumber", ReadFact("/sys/class/dmi/id/board_serial")}})
                Case "win32_diskdrive"
                    If Directory.Exists("/sys/block") Then
                        For Each dev As String In Directory.GetDirectories("/sys/block").OrderBy(Function(d) d, StringComparer.Ordinal)
                            Dim name As String = Path.GetFileName(dev)
                            If Not Directory.Exists(Path.Combine(dev, "device")) OrElse name.StartsWith("sr") Then Continue For
                            Dim serial As String = ReadFact(Path.Combine(dev, "serial"))
                            If serial = "" Then serial = ReadFact(Path.Combine(dev, "device", "serial"))
                            rows.Add(New Dictionary(Of String, Object) From {{"SerialNumber", serial}})
                        Next
                    End If
                ' Only these three classes are answered. Any other class throws "Invalid class"
                ' here, even one that Windows provides.
                Case Else
                    Throw New ManagementException("Invalid class")
            End Select
            Return rows.Select(Function(r) New ManagementObject(className, r, selected)).ToList()
        End Function

        Private Shared Function ReadFact(file As String) As String
            Try
                If IO.File.Exists(file) Then Return IO.File.ReadAllText(file).Trim()
            Catch ex As Exception
            End Try
            Return ""
        End Function

        ''' <summary>The first /proc/cpuinfo block of each physical processor.</summary>
        Private Shared Function Processors() As List(Of Dictionary(Of String, String))
            Dim result As New List(Of Dictionary(Of String, String))
            Dim text As String = ReadFact("/proc/cpuinfo")
            If text = "" Then Return result
            Dim seen As New HashSet(Of String)
            For Each block As String In Regex.Split(text, "\n\s*\n")
                Dim cpu As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For Each line As String In block.Split(ControlChars.Lf)
                    Dim colon As Integer = line.IndexOf(":"c)
                    If colon > 0 Then cpu(line.Substring(0, colon).Trim()) = line.Substring(colon + 1).Trim()
                Next
                If cpu.Count = 0 Then Continue For
                Dim physical As String = If(cpu.ContainsKey("physical id"), cpu("physical id"), "0")
                If seen.Add(physical) Then result.Add(cpu)
            Next
            Return result
        End Function

        Private Shared ReadOnly EdxFlags As String() = {"fpu", "vme", "de", "pse", "tsc", "msr", "pae", "mce", "cx8", "apic", "", "sep", "mtrr", "pge", "mca", "cmov",
                                                 "pat", "pse36", "pn", "clflush", "", "dts", "acpi", "mmx", "fxsr", "sse", "sse2", "ss", "ht", "tm", "ia64", "pbe"}

        ''' <summary>CPUID(1) EDX and EAX as Windows shows them; empty when cpuinfo lacks them (not an x86 processor).</summary>
        Private Shared Function ProcessorId(cpu As Dictionary(Of String, String)) As String
            Dim family, model, stepping As Integer
            If Not cpu.ContainsKey("flags") OrElse Not cpu.ContainsKey("cpu family") OrElse Not cpu.ContainsKey("model") OrElse Not cpu.ContainsKey("stepping") Then Return ""
            If Not Integer.TryParse(cpu("cpu family"), family) OrElse Not Integer.TryParse(cpu("model"), model) OrElse Not Integer.TryParse(cpu("stepping"), stepping) Then Return ""
            Dim flags As New HashSet(Of String)(cpu("flags").Split(" "c), StringComparer.Ordinal)
            Dim edx As UInteger = 0
            For bit As Integer = 0 To 31
                If EdxFlags(bit) <> "" AndAlso flags.Contains(EdxFlags(bit)) Then edx = edx Or (1UI << bit)
            Next
            Dim eax As UInteger = CUInt(stepping And &HF) Or (CUInt(model And &HF) << 4) Or (CUInt(Math.Min(family, 15)) << 8)
            If family = 6 OrElse family >= 15 Then eax = eax Or (CUInt((model >> 4) And &HF) << 16)
            If family >= 15 Then eax = eax Or (CUInt((family - 15) And &HFF) << 20)
            Return edx.ToString("X8") & eax.ToString("X8")
        End Function
    End Class

End Namespace
