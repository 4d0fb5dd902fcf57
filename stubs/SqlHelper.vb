' Stand-in for Microsoft's Data Access Application Block (SqlHelper): the shared ExecuteDataSet and
' ExecuteNonQuery the program calls, done over System.Data.SqlClient.
Imports System.Data.SqlClient

Public NotInheritable Class SqlHelper

    Private Sub New()
    End Sub

    ''' <summary>
    ''' A Nothing or empty connection string is not checked here, unlike the Application Block,
    ''' which throws ArgumentNullException; the failure comes later, when the connection opens.
    ''' </summary>
    Public Shared Function ExecuteDataSet(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters() As SqlParameter) As DataSet
        Using cn As New SqlConnection(connectionString), cmd As SqlCommand = CreateCommand(cn, commandType, commandText, commandParameters), da As New SqlDataAdapter(cmd)
            Dim ds As New DataSet
            da.Fill(ds)
            cmd.Parameters.Clear()
            Return ds
        End Using
    End Function

    Public Shared Function ExecuteNonQuery(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters() As SqlParameter) As Integer
        Using cn As New SqlConnection(connectionString), cmd As SqlCommand = CreateCommand(cn, commandType, commandText, commandParameters)
            cn.Open()
            Dim rows As Integer = cmd.ExecuteNonQuery()
            cmd.Parameters.Clear()
            Return rows
        End Using
    End Function

    ' Parameters left as Nothing are skipped; a parameter whose value is Nothing is sent as NULL.
    Private Shared Function CreateCommand(ByVal cn As SqlConnection, ByVal commandType As CommandType, ByVal commandText As String, ByVal commandParameters() As SqlParameter) As SqlCommand
        Dim cmd As New SqlCommand(commandText, cn)
        cmd.CommandType = commandType
        If commandParameters IsNot Nothing Then
            For Each p As SqlParameter In commandParameters
                If p Is Nothing Then Continue For
                If p.Value Is Nothing AndAlso (p.Direction = ParameterDirection.Input OrElse p.Direction = ParameterDirection.InputOutput) Then p.Value = DBNull.Value
                cmd.Parameters.Add(p)
            Next
        End If
        Return cmd
    End Function

End Class
