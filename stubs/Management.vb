' Stand-in for WMI's System.Management, which Mono does not implement. It answers the two classes
' that Module1.GeneraterSN asks for from /proc: Win32_Processor (ProcessorId) and
' Win32_ComputerSystem (TotalPhysicalMemory); any other class has no objects.
Namespace Global.System.Management

    Public Class ManagementObjectSearcher

        Private ReadOnly ClassName As String

        ''' <summary>
        ''' Only the word after FROM is kept, so a WHERE clause or a list of selected properties is
        ''' ignored, unlike WMI, which filters by them.
        ''' </summary>
        Public Sub New(ByVal queryString As String)
            Dim words = queryString.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim from = Array.FindIndex(words, Function(word) word.Equals("FROM", StringComparison.OrdinalIgnoreCase))
            ClassName = If(from >= 0 AndAlso from + 1 < words.Length, words(from + 1), "")
        End Sub

        ''' <summary>
        ''' Gives a List rather than a ManagementObjectCollection, with at most one object, whose
        ''' only property is the one named.
        ''' </summary>
        Public Function [Get]() As List(Of ManagementObject)
            Dim found As New List(Of ManagementObject)
            Select Case ClassName.ToLowerInvariant()
                Case "win32_processor"
                    found.Add(New ManagementObject("ProcessorId", ProcessorId(ProcFields("/proc/cpuinfo"))))
                Case "win32_computersystem"
                    Dim memTotal = Val(ProcFields("/proc/meminfo")("MemTotal"))
                    found.Add(New ManagementObject("TotalPhysicalMemory", CULng(memTotal) * 1024UL))
            End Select
            Return found
        End Function

        ' The "name : value" lines of a /proc file up to its first blank line (the first processor).
        Private Shared Function ProcFields(ByVal path As String) As Dictionary(Of String, String)
            Dim fields As New Dictionary(Of String, String)
            For Each line In IO.File.ReadLines(path)
                If line.Trim() = "" Then Exit For
                Dim colon = line.IndexOf(":"c)
                If colon > 0 Then fields(line.Substring(0, colon).Trim()) = line.Substring(colon + 1).Trim()
            Next
            Return fields
        End Function

        ' The processor's signature in 16 hex digits: CPUID leaf 1's EAX on x86, MIDR on Arm.
        Private Shared Function ProcessorId(ByVal cpu As Dictionary(Of String, String)) As String
            Dim signature As Long
            If cpu.ContainsKey("cpu family") Then
                Dim family = CLng(cpu("cpu family")), model = CLng(cpu("model"))
                signature = CLng(cpu("stepping")) Or (Math.Min(family, 15) << 8) Or ((model And 15) << 4)
                If family >= 15 Then signature = signature Or ((family - 15) << 20)
                If family = 6 OrElse family >= 15 Then signature = signature Or ((model >> 4) << 16)
            ElseIf cpu.ContainsKey("CPU implementer") Then
                signature = (Convert.ToInt64(cpu("CPU implementer"), 16) << 24) Or (Convert.ToInt64(cpu("CPU variant"), 16) << 20) Or
                    (Convert.ToInt64(cpu("CPU part"), 16) << 4) Or CLng(cpu("CPU revision"))
            Else
                Return ""
            End If
            Return signature.ToString("X16")
        End Function
    End Class

    Public Class ManagementObject

        Private ReadOnly Name As String
        Private ReadOnly Value As Object

        Public Sub New(ByVal propertyName As String, ByVal propertyValue As Object)
            Name = propertyName
            Value = propertyValue
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                ' Any other property name gives Nothing here, unlike WMI, which throws a
                ' ManagementException for a property it does not have.
                Return If(propertyName = Name, Value, Nothing)
            End Get
        End Property
    End Class
End Namespace
