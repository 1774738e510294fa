' Stand-in for Windows' WMI service and the battery it reports on, which do not exist off
' Windows. A query "SELECT * FROM <Class>" is answered from the text file named by the
' environment variable WMI_DATA, read anew on each Get(): blocks headed [<namespace>:<Class>]
' (or [<Class>] for root\cimv2), each followed by Property=Value lines. With WMI_DATA unset
' there are no instances.
Imports System.Collections.Generic
Imports System.IO

Public Class ManagementObjectSearcher
    Private Const DefaultScope As String = "root\cimv2"
    Private ReadOnly scope As String
    Private ReadOnly className As String

    Public Sub New(ByVal queryString As String)
        Me.New(DefaultScope, queryString)
    End Sub

    Public Sub New(ByVal scope As String, ByVal queryString As String)
        Me.scope = scope
        className = queryString.Substring(queryString.IndexOf(" FROM ", StringComparison.OrdinalIgnoreCase) + 6).Trim()
    End Sub

    Public Function [Get]() As ManagementObjectCollection
        Dim instances As New List(Of ManagementObject)()
        Dim dataFile As String = Environment.GetEnvironmentVariable("WMI_DATA")
        If String.IsNullOrEmpty(dataFile) Then
            Return New ManagementObjectCollection(instances)
        End If

        Dim current As ManagementObject = Nothing
        For Each rawLine As String In File.ReadAllLines(dataFile)
            Dim line As String = rawLine.Trim()
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                Dim header As String = line.Substring(1, line.Length - 2)
                Dim colon As Integer = header.LastIndexOf(":"c)
                Dim blockScope As String = If(colon < 0, DefaultScope, header.Substring(0, colon))
                current = Nothing
                If IsAnswered(blockScope, header.Substring(colon + 1)) Then
                    current = New ManagementObject()
                    instances.Add(current)
                End If
            ElseIf current IsNot Nothing AndAlso line.Contains("=") Then
                Dim equals As Integer = line.IndexOf("="c)
                current.Properties(line.Substring(0, equals).Trim()) = line.Substring(equals + 1).Trim()
            End If
        Next
        Return New ManagementObjectCollection(instances)
    End Function

    ''' <summary>
    ''' Namespaces and classes compare case-insensitively, and a CIM_Battery query also returns
    ''' its subclass Win32_Battery, as WMI does.
    ''' </summary>
    Private Function IsAnswered(ByVal blockScope As String, ByVal blockClass As String) As Boolean
        If Not String.Equals(blockScope, scope, StringComparison.OrdinalIgnoreCase) Then
            Return False
        End If
        Return String.Equals(blockClass, className, StringComparison.OrdinalIgnoreCase) OrElse
            (String.Equals(className, "CIM_Battery", StringComparison.OrdinalIgnoreCase) AndAlso
             String.Equals(blockClass, "Win32_Battery", StringComparison.OrdinalIgnoreCase))
    End Function
End Class
