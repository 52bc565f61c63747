' Management.vb - stand-in for the System.Management assembly (Windows WMI), which Mono
' does not implement (it throws NotImplementedException). It has only what FindPorts3 in
' frmMain.PortsAndGrid.vb calls, and answers its two WQL queries from the devices plugged in right now:
'   Select * from Win32_USBControllerDevice
'   Select * From Win32_PnPEntity [Where DeviceID = '<id, backslashes doubled>']
' The plugged-in devices are the files of the folder named by TORVEVAN_DEVICES (default
' /tmp/torvevan-devices), one file per device holding two lines: its DeviceID and its Name
' (names starting with "." are files still being written and are skipped).
' The stand-in radio writes its file there when it starts and removes it when it stops.

Imports System.Collections
Imports System.Collections.Generic
Imports System.IO
Imports System.Text.RegularExpressions

Namespace System.Management

    ''' <summary>Runs one WQL query against the plugged-in devices.</summary>
    Public Class ManagementObjectSearcher
        Private ReadOnly queryText As String

        Public Sub New(queryString As String)
            queryText = queryString
        End Sub

        ''' <summary>Parses "Select * from Class [Where Property = 'value']" and returns the matching objects.</summary>
        Public Function [Get]() As ManagementObjectCollection
            Dim m = Regex.Match(queryText, "^\s*select\s+\*\s+from\s+(\w+)(?:\s+where\s+(\w+)\s*=\s*'((?:[^'\\]|\\.)*)')?\s*$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New ArgumentException("Invalid query: " & queryText)
            Dim className = m.Groups(1).Value
            Dim found As New List(Of ManagementObject)
            For Each device In PluggedInDevices()
                Dim obj As ManagementObject
                If String.Equals(className, "Win32_USBControllerDevice", StringComparison.OrdinalIgnoreCase) Then
                    obj = New ManagementObject()
                    obj.Properties.Add("Dependent", "\\" & Environment.MachineName & "\root\cimv2:Win32_PnPEntity.DeviceID=""" & device(0).Replace("\", "\\") & """")
                ElseIf String.Equals(className, "Win32_PnPEntity", StringComparison.OrdinalIgnoreCase) Then
                    obj = New ManagementObject()
                    obj.Properties.Add("DeviceID", device(0))
                    obj.Properties.Add("Name", device(1))
                Else
                    Throw New ArgumentException("Invalid class: " & className)
                End If
                If m.Groups(2).Success Then
                    ' WQL strings escape with backslashes: "\\" stands for "\".
                    Dim wanted = Regex.Replace(m.Groups(3).Value, "\\(.)", "$1")
                    Dim prop = obj.Properties(m.Groups(2).Value)
                    If prop Is Nothing OrElse Not String.Equals(CStr(prop.Value), wanted, StringComparison.OrdinalIgnoreCase) Then Continue For
                End If
                found.Add(obj)
            Next
            Return New ManagementObjectCollection(found)
        End Function

        ''' <summary>Each device file's first two lines: DeviceID and Name.</summary>
        Private Shared Function PluggedInDevices() As List(Of String())
            Dim folder = Environment.GetEnvironmentVariable("TORVEVAN_DEVICES")
            If String.IsNullOrEmpty(folder) Then folder = "/tmp/torvevan-devices"
            Dim devices As New List(Of String())
            If Not Directory.Exists(folder) Then Return devices
            Dim files = Directory.GetFiles(folder)
            Array.Sort(files, StringComparer.Ordinal)
            For Each file In files
                If Path.GetFileName(file).StartsWith(".") Then Continue For ' being written
                Try
                    Dim lines = IO.File.ReadAllLines(file)
                    If lines.Length >= 2 AndAlso lines(0).Trim() <> "" Then devices.Add({lines(0).Trim(), lines(1).Trim()})
                Catch ex As IOException
                    ' A device unplugged while being read is simply not there.
                End Try
            Next
            Return devices
        End Function
    End Class

    ''' <summary>The objects a query found; For Each walks them.</summary>
    Public Class ManagementObjectCollection
        Implements IEnumerable(Of ManagementObject)

        Private ReadOnly items As List(Of ManagementObject)

        Friend Sub New(found As List(Of ManagementObject))
            items = found
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of ManagementObject) Implements IEnumerable(Of ManagementObject).GetEnumerator
            Return items.GetEnumerator()
        End Function

        Private Function GetEnumeratorUntyped() As IEnumerator Implements IEnumerable.GetEnumerator
            Return items.GetEnumerator()
        End Function
    End Class

    ''' <summary>One WMI object: its properties, also reachable as obj("Name").</summary>
    Public Class ManagementObject
        Public ReadOnly Property Properties As New PropertyDataCollection()

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Dim prop = Properties(propertyName)
                If prop Is Nothing Then Throw New ArgumentException("Not found: " & propertyName)
                Return prop.Value
            End Get
        End Property
    End Class

    ''' <summary>An object's properties by name (case-insensitive, as in WMI).</summary>
    Public Class PropertyDataCollection
        Private ReadOnly byName As New Dictionary(Of String, PropertyData)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(propertyName As String) As PropertyData
            Get
                Dim prop As PropertyData = Nothing
                byName.TryGetValue(propertyName, prop)
                Return prop
            End Get
        End Property

        Friend Sub Add(name As String, value As Object)
            byName(name) = New PropertyData(name, value)
        End Sub
    End Class

    ''' <summary>One named property value.</summary>
    Public Class PropertyData
        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As Object

        Friend Sub New(propertyName As String, propertyValue As Object)
            Name = propertyName
            Value = propertyValue
        End Sub
    End Class

End Namespace
