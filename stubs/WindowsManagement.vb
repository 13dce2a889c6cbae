' STAND-IN for Windows Management (the "winmgmts:" moniker that FormActiveKey.GetSerial binds with
' GetObject), which does not exist outside Windows. Being a module of the program's own namespace,
' its GetObject is found before Microsoft.VisualBasic's; any other path goes on to that one.
' ExecQuery answers "Select * from Win32_Processor" with this machine's processors, each with a
' ProcessorId built as Windows builds it (CPUID feature flags, then signature) from /proc/cpuinfo.
Public Module WindowsManagement

    Public Function GetObject(Optional PathName As String = Nothing, Optional [Class] As String = Nothing) As Object
        If PathName IsNot Nothing AndAlso PathName.StartsWith("winmgmts:", StringComparison.OrdinalIgnoreCase) Then
            Return New ManagementService
        End If
        Return Interaction.GetObject(PathName, [Class])
    End Function

End Module

Public Class ManagementService

    ' CPUID leaf 1 EDX bits, in /proc/cpuinfo's names.
    Private Shared ReadOnly FeatureBits() As String = {"fpu", "vme", "de", "pse", "tsc", "msr", "pae", "mce", "cx8", "apic", "",
        "sep", "mtrr", "pge", "mca", "cmov", "pat", "pse36", "pn", "clflush", "", "dts", "acpi", "mmx", "fxsr", "sse", "sse2",
        "ss", "ht", "tm", "ia64", "pbe"}

    Public Function ExecQuery(query As String) As Object
        If Not query.Trim().EndsWith("from Win32_Processor", StringComparison.OrdinalIgnoreCase) Then
            Throw New NotSupportedException(query)
        End If
        Dim processors As New List(Of Processor)
        Dim sockets As New List(Of String)
        For Each block As String In IO.File.ReadAllText("/proc/cpuinfo").Split({vbLf & vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim fields As New Dictionary(Of String, String)
            For Each line As String In block.Split(CChar(vbLf))
                Dim colon As Integer = line.IndexOf(":"c)
                If colon > 0 Then fields(line.Substring(0, colon).Trim()) = line.Substring(colon + 1).Trim()
            Next
            Dim socket As String = If(fields.ContainsKey("physical id"), fields("physical id"), CStr(processors.Count))
            If sockets.Contains(socket) Then Continue For
            sockets.Add(socket)
            processors.Add(New Processor With {.ProcessorId = ProcessorIdOf(fields)})
        Next
        Return processors
    End Function

    Private Shared Function ProcessorIdOf(fields As Dictionary(Of String, String)) As String
        Dim number = Function(name As String) As Integer
                         Dim value As Integer = 0
                         If fields.ContainsKey(name) Then Integer.TryParse(fields(name), value)
                         Return value
                     End Function
        Dim family As Integer = number("cpu family"), model As Integer = number("model")
        Dim signature As Integer = number("stepping") Or (model And &HF) << 4 Or Math.Min(family, 15) << 8 Or
                                   (model >> 4) << 16 Or Math.Max(family - 15, 0) << 20
        Dim flags As New List(Of String)
        If fields.ContainsKey("flags") Then flags.AddRange(fields("flags").Split(" "c))
        Dim features As UInteger = 0
        For bit As Integer = 0 To 31
            If FeatureBits(bit) <> "" AndAlso flags.Contains(FeatureBits(bit)) Then features = features Or (1UI << bit)
        Next
        Return features.ToString("X8") & signature.ToString("X8")
    End Function

End Class

Public Class Processor
    Public Property ProcessorId As String
End Class
