' Stand-in for Windows' device list (WMI): Mono's System.Management throws NotImplementedException.
' A query lists each COMn entry of the current folder as a PnP device named "Serial Stand-in (COMn)".
' Only the members CT435 Utilities calls, with the real assembly's signatures.
Imports System.Collections
Imports System.IO
Imports System.Text.RegularExpressions

Namespace System.Management

    Public Class ManagementBaseObject
        Private ReadOnly properties As New Hashtable

        Friend Sub New(ByVal name As String)
            properties("Name") = name
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                ' A property name that was never set gives Nothing in this stub, where the real
                ' ManagementBaseObject throws a ManagementException.
                Return properties(propertyName)
            End Get
        End Property
    End Class

    Public Class ManagementObject
        Inherits ManagementBaseObject

        Friend Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub
    End Class

    Public Class ManagementObjectSearcher
        ''' <summary>
        ''' Scope and query are ignored in this stub, unlike the real searcher, which runs the given
        ''' WMI query in that scope.
        ''' </summary>
        Public Sub New(ByVal scope As String, ByVal queryString As String)
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Dim found As New ArrayList
            For Each entry In Directory.GetFileSystemEntries(Directory.GetCurrentDirectory())
                Dim name As String = Path.GetFileName(entry)
                If Regex.IsMatch(name, "^COM[0-9]+$") Then found.Add(New ManagementObject("Serial Stand-in (" & name & ")"))
            Next
            Return New ManagementObjectCollection(found)
        End Function
    End Class

    Public Class ManagementObjectCollection
        Private ReadOnly items As ArrayList

        Friend Sub New(ByVal items As ArrayList)
            Me.items = items
        End Sub

        Public Function GetEnumerator() As ManagementObjectEnumerator
            Return New ManagementObjectEnumerator(items)
        End Function

        Public Class ManagementObjectEnumerator
            Implements IDisposable
            Private ReadOnly items As ArrayList
            Private index As Integer = -1

            Friend Sub New(ByVal items As ArrayList)
                Me.items = items
            End Sub

            Public ReadOnly Property Current As ManagementBaseObject
                Get
                    Return items(index)
                End Get
            End Property

            Public Function MoveNext() As Boolean
                index += 1
                Return index < items.Count
            End Function

            Public Sub Dispose() Implements IDisposable.Dispose
            End Sub
        End Class
    End Class

End Namespace
