' Stand-in for Windows Management Instrumentation (System.Management): Mono's System.Management throws
' NotImplementedException. The searcher answers "Win32_NetworkAdapter" with this machine's network adapters
' from System.Net.NetworkInformation; each adapter's MACAddress is in WMI's form (six upper-case hex pairs
' joined by colons), Nothing for an adapter without one.
Imports System.Linq
Imports System.Net.NetworkInformation

Namespace System.Management

    ''' <summary>
    ''' Answers only queries naming Win32_NetworkAdapter, unlike WMI, which runs any WQL query, and
    ''' each result holds only Name and MACAddress; reading any other property throws
    ''' KeyNotFoundException rather than ManagementException.
    ''' </summary>
    Public Class ManagementObjectSearcher
        Implements IDisposable

        Private ReadOnly mQuery As String

        Public Sub New(ByVal queryString As String)
            mQuery = queryString
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            If mQuery.IndexOf("Win32_NetworkAdapter", StringComparison.OrdinalIgnoreCase) < 0 Then
                Throw New NotSupportedException("Only Win32_NetworkAdapter is available: " & mQuery)
            End If
            Dim result As New ManagementObjectCollection
            For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                Dim bytes As Byte() = nic.GetPhysicalAddress().GetAddressBytes()
                Dim mac As String = Nothing
                If bytes.Length = 6 Then mac = String.Join(":", bytes.Select(Function(b) b.ToString("X2")))
                result.Add(New ManagementObject(New Dictionary(Of String, Object) From {{"Name", nic.Name}, {"MACAddress", mac}}))
            Next
            Return result
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

    Public Class ManagementObjectCollection
        Inherits System.Collections.ObjectModel.Collection(Of ManagementObject)
    End Class

    Public Class ManagementObject
        Implements IDisposable

        Private ReadOnly mProperties As Dictionary(Of String, Object)

        Friend Sub New(ByVal properties As Dictionary(Of String, Object))
            mProperties = properties
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return mProperties(propertyName)
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
