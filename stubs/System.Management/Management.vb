' Stand-in for Windows WMI (System.Management), which Mono does not implement. It has the
' framework assembly's identity so that Mono loads it in place of its own copy, and holds only
' what the program calls: Win32_LogicalDisk answers SystemName and VolumeSerialNumber, read from
' this machine.
Imports System.Collections
Imports System.Collections.Generic

Namespace System.Management

    Public Class ManagementBaseObject
        Private ReadOnly props As New PropertyDataCollection

        Public ReadOnly Property Properties As PropertyDataCollection
            Get
                Return props
            End Get
        End Property
    End Class

    Public Class ManagementObject
        Inherits ManagementBaseObject

        ''' <summary>path is "Class.Key=value", such as Win32_LogicalDisk.DeviceID="C:".</summary>
        Public Sub New(ByVal path As String)
            ' The key after the dot is ignored, so every drive gets the same machine name and
            ' serial, and any other class gets no properties at all; WMI reads each named
            ' instance's own values.
            If path.Split("."c)(0) = "Win32_LogicalDisk" Then
                Properties.Add(New PropertyData("SystemName", Environment.MachineName))
                Properties.Add(New PropertyData("VolumeSerialNumber", VolumeSerial()))
            End If
        End Sub

        ' A volume serial is eight hex digits; this machine's id gives them.
        Private Shared Function VolumeSerial() As String
            Return IO.File.ReadAllText("/etc/machine-id").Trim().Substring(0, 8).ToUpperInvariant()
        End Function
    End Class

    Public Class PropertyData
        Private ReadOnly propName As String
        Private ReadOnly propValue As Object

        Friend Sub New(ByVal name As String, ByVal value As Object)
            propName = name
            propValue = value
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return propName
            End Get
        End Property

        Public ReadOnly Property Value As Object
            Get
                Return propValue
            End Get
        End Property
    End Class

    Public Class PropertyDataCollection
        Implements IEnumerable
        Private ReadOnly items As New List(Of PropertyData)

        Friend Sub Add(ByVal item As PropertyData)
            items.Add(item)
        End Sub

        Public Function GetEnumerator() As PropertyDataEnumerator
            Return New PropertyDataEnumerator(items)
        End Function

        Private Function GetEnumeratorUntyped() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        Public Class PropertyDataEnumerator
            Implements IEnumerator
            Private ReadOnly items As List(Of PropertyData)
            Private index As Integer = -1

            Friend Sub New(ByVal list As List(Of PropertyData))
                items = list
            End Sub

            Public ReadOnly Property Current As PropertyData
                Get
                    Return items(index)
                End Get
            End Property

            Private ReadOnly Property CurrentUntyped As Object Implements IEnumerator.Current
                Get
                    Return Current
                End Get
            End Property

            Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
                index += 1
                Return index < items.Count
            End Function

            Public Sub Reset() Implements IEnumerator.Reset
                index = -1
            End Sub
        End Class
    End Class

End Namespace
