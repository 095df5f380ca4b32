' Stand-in for Windows' device list (WMI, System.Management), which this machine lacks.
' It answers the device query with the devices read from the plain text file named by the
' environment variable WMI_PNP_DEVICES: one device a line, its Name and its Status,
' tab-separated. No variable means no devices; a file that can't be read makes Get() throw.
Imports System.Collections.Generic
Imports System.IO

Public Class ManagementObjectSearcher
    ' The devices file stands for the one query the dialog makes, so scope and query are not read.
    Public Sub New(ByVal scope As String, ByVal queryString As String)
    End Sub

    Public Function [Get]() As ManagementObjectCollection
        Dim devices As New List(Of ManagementObject)
        Dim path As String = Environment.GetEnvironmentVariable("WMI_PNP_DEVICES")
        If Not String.IsNullOrEmpty(path) Then
            For Each line As String In File.ReadAllLines(path)
                If line.Trim() = "" Then Continue For
                Dim fields() As String = line.Split(ControlChars.Tab)
                Dim properties As New Dictionary(Of String, Object)
                properties("Name") = fields(0)
                properties("Status") = If(fields.Length > 1, fields(1), Nothing)
                devices.Add(New ManagementObject(properties))
            Next
        End If
        Return New ManagementObjectCollection(devices)
    End Function
End Class

Public Class ManagementObjectCollection
    Implements IEnumerable(Of ManagementObject)

    Private ReadOnly _objects As List(Of ManagementObject)

    Friend Sub New(ByVal objects As List(Of ManagementObject))
        _objects = objects
    End Sub

    Public Function GetEnumerator() As IEnumerator(Of ManagementObject) Implements IEnumerable(Of ManagementObject).GetEnumerator
        Return _objects.GetEnumerator()
    End Function

    Private Function GetEnumerator1() As Collections.IEnumerator Implements Collections.IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function
End Class

Public Class ManagementObject
    Private ReadOnly _properties As Dictionary(Of String, Object)

    Friend Sub New(ByVal properties As Dictionary(Of String, Object))
        _properties = properties
    End Sub

    Public Function GetPropertyValue(ByVal propertyName As String) As Object
        Return _properties(propertyName)
    End Function
End Class
