' Stand-in for Windows' WMI service and the battery: the instances one query returned.
Imports System.Collections
Imports System.Collections.Generic

Public Class ManagementObjectCollection
    Implements IEnumerable

    Private ReadOnly instances As List(Of ManagementObject)

    Friend Sub New(ByVal instances As List(Of ManagementObject))
        Me.instances = instances
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return instances.Count
        End Get
    End Property

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return instances.GetEnumerator()
    End Function
End Class
