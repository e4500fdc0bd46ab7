' Stand-in for the framework's System.Management (WMI), which throws NotImplementedException
' under Mono. It holds only what Benchmark calls: a searcher that answers a query of
' Win32_Processor with each processor's Name, read from this machine's /proc/cpuinfo. It holds no
' native handles, so Dispose has nothing to release.
Imports System
Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Text.RegularExpressions

Namespace System.Management

    Public Class ManagementException
        Inherits Exception

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class ManagementObject
        Implements IDisposable

        Private ReadOnly properties As Dictionary(Of String, Object)

        Friend Sub New(properties As Dictionary(Of String, Object))
            Me.properties = properties
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                If Not properties.ContainsKey(propertyName) Then Throw New ManagementException("Not found")
                Return properties(propertyName)
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectSearcher
        Implements IDisposable

        Private ReadOnly query As String

        Public Sub New(queryString As String)
            query = queryString
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim m As Match = Regex.Match(query, "^\s*SELECT\s+.+?\s+FROM\s+(\w+)\s*$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New ManagementException("Invalid query")
            If Not m.Groups(1).Value.Equals("Win32_Processor", StringComparison.OrdinalIgnoreCase) Then
                Throw New ManagementException("Invalid class")
            End If
            Dim results As New ManagementObjectCollection()
            results.AddRange(ReadProcessors().Select(Function(processor) New ManagementObject(
                New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase) From {{"Name", ProcessorName(processor)}})))
            Return results
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ' One entry per physical package, as WMI lists Win32_Processor: the first logical CPU of each
        ' "physical id" (a machine without that field counts as one package).
        Private Shared Function ReadProcessors() As List(Of Dictionary(Of String, String))
            Dim packages As New List(Of Dictionary(Of String, String))
            Dim seen As New HashSet(Of String)
            For Each block As String In Regex.Split(File.ReadAllText("/proc/cpuinfo"), "\n\s*\n")
                Dim fields As New Dictionary(Of String, String)(StringComparer.Ordinal)
                For Each line As String In block.Split(ControlChars.Lf)
                    Dim colon As Integer = line.IndexOf(":"c)
                    If colon > 0 Then fields(line.Substring(0, colon).Trim()) = line.Substring(colon + 1).Trim()
                Next
                If fields.Count = 0 OrElse Not fields.ContainsKey("processor") Then Continue For
                Dim package As String = If(fields.ContainsKey("physical id"), fields("physical id"), "0")
                If seen.Add(package) Then packages.Add(fields)
            Next
            Return packages
        End Function

        ' x86 names the processor in "model name"; Arm kernels often leave it out, so the
        ' implementer and part numbers name it there.
        Private Shared Function ProcessorName(fields As Dictionary(Of String, String)) As String
            For Each key As String In {"model name", "cpu model", "Processor", "Hardware"}
                If fields.ContainsKey(key) AndAlso fields(key) <> "" Then Return fields(key)
            Next
            Dim parts As New List(Of String)
            For Each key As String In {"CPU implementer", "CPU architecture", "CPU variant", "CPU part"}
                If fields.ContainsKey(key) Then parts.Add(key & " " & fields(key))
            Next
            Return If(parts.Count > 0, String.Join(", ", parts), Environment.GetEnvironmentVariable("PROCESSOR_IDENTIFIER"))
        End Function
    End Class

End Namespace
