' A stand-in for WMI, the Windows service that Mono's System.Management lacks. It answers
' Win32_Processor from proc/cpuinfo and Win32_BaseBoard from sys/class/dmi/id, read under the
' folder that SYSTEMINFO_ROOT names ("/" when it is unset). Any other class is unknown.
Imports System.Collections.ObjectModel
Imports System.IO

Public Class ManagementClass
    Inherits ComponentModel.Component

    ' Each class's properties, with the field of proc/cpuinfo or the file of sys/class/dmi/id that
    ' holds each one's value.
    Private Shared ReadOnly Classes As New Dictionary(Of String, String(,))(StringComparer.OrdinalIgnoreCase) From {
        {"Win32_Processor", {{"Name", "model name"}, {"Manufacturer", "vendor_id"}, {"NumberOfCores", "cpu cores"}, {"CurrentClockSpeed", "cpu MHz"}}},
        {"Win32_BaseBoard", {{"Manufacturer", "board_vendor"}, {"Product", "board_name"}, {"Version", "board_version"}, {"SerialNumber", "board_serial"}}}}

    Private ReadOnly names As String(,)

    ' The class definition: its property names, with no values.
    Public ReadOnly Property Properties As PropertyDataCollection

    Public Sub New(path As String)
        ' An unknown class throws, as it does in WMI.
        names = Classes(path)
        Properties = Instance(Function(source) Nothing).Properties
    End Sub

    Public Function GetInstances() As ManagementObjectCollection
        Dim root As String = If(Environment.GetEnvironmentVariable("SYSTEMINFO_ROOT"), "/")
        Dim dmi As String = Path.Combine(root, "sys/class/dmi/id")
        Dim instances As New ManagementObjectCollection

        If names Is Classes("Win32_Processor") Then
            ' One block of "field : value" lines for each processor, the blocks apart by a blank line.
            For Each block As String In File.ReadAllText(Path.Combine(root, "proc/cpuinfo")).Split({vbLf & vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim fields As New Dictionary(Of String, String)
                For Each line As String In block.Split(vbLf)
                    Dim colon As Integer = line.IndexOf(":")
                    If colon > 0 Then fields(line.Substring(0, colon).Trim()) = line.Substring(colon + 1).Trim()
                Next
                instances.Add(Instance(Function(field) If(fields.ContainsKey(field), fields(field), Nothing)))
            Next
        ElseIf Directory.Exists(dmi) Then
            ' A file that can't be read makes its property's Value throw.
            instances.Add(Instance(Function(source) File.ReadAllText(Path.Combine(dmi, source)).Trim()))
        End If

        Return instances
    End Function

    Private Function Instance(read As Func(Of String, Object)) As ManagementObject
        Dim mo As New ManagementObject
        For i As Integer = 0 To names.GetUpperBound(0)
            Dim source As String = names(i, 1)
            mo.Properties.Add(New PropertyData(names(i, 0), Function() read(source)))
        Next
        Return mo
    End Function

End Class

Public Class ManagementObjectCollection
    Inherits List(Of ManagementObject)
    Implements IDisposable

    ' Nothing is held open: each value is read when it is asked for.
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class

Public Class ManagementObject
    Inherits ComponentModel.Component
    Public ReadOnly Property Properties As New PropertyDataCollection
End Class

Public Class PropertyDataCollection
    Inherits KeyedCollection(Of String, PropertyData)

    Protected Overrides Function GetKeyForItem(item As PropertyData) As String
        Return item.Name
    End Function
End Class

Public Class PropertyData
    Private ReadOnly read As Func(Of Object)

    Public ReadOnly Property Name As String

    Public ReadOnly Property Value As Object
        Get
            Return read()
        End Get
    End Property

    Friend Sub New(name As String, read As Func(Of Object))
        Me.Name = name
        Me.read = read
    End Sub
End Class
