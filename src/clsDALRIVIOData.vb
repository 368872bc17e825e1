' Runs SQL Server stored procedures to read, change and insert rows. Each method takes a
' connection string, a procedure name and an optional table whose rows hold a parameter name in
' column 0 and its value in column 1; column positions matter, not column names. Each call opens
' its own connection, which the Finally block disposes. Exceptions go back to the caller, and
' AddWithValue infers each parameter's SQL type from its .NET value.
Imports System.Data.SqlClient
Public Class clsDALRIVIOData

#Region "SelectData"

    ''' <summary>
    ''' Returns the procedure's first result set; a query with no matches still returns a table with
    ''' columns and no rows.
    ''' </summary>
    Public Function SelectData(ByVal ConnectionString As String, ByVal StoredProcedureName As String, Optional ByVal dtParameters As DataTable = Nothing) As DataTable

        Dim connection As New SqlConnection(ConnectionString)
        Dim command As New SqlCommand(StoredProcedureName, connection)

        command.CommandType = CommandType.StoredProcedure

        ' A Nothing table skips this loop, so the procedure runs with no parameters.
        If dtParameters IsNot Nothing Then
            For i As Integer = 0 To dtParameters.Rows.Count - 1
                Dim ParameterName As String = dtParameters.Rows(i).Item(0).ToString()
                Dim ParameterValue As Object = dtParameters.Rows(i).Item(1)
                command.Parameters.AddWithValue(ParameterName, ParameterValue)
            Next
        End If

        Dim loDataAdapter As New SqlDataAdapter
        Dim loDataSet As New DataTable

        Try
            connection.Open()
            loDataAdapter.SelectCommand = command
            loDataAdapter.Fill(loDataSet)
            connection.Close()
            connection.Dispose()

            Return loDataSet

        Catch ex As Exception
            Throw (ex)
        Finally
            connection.Dispose()
        End Try

    End Function

#End Region

#Region "UpdateData"

    ''' <summary>
    ''' Returns True once the procedure has run; any failure throws instead, so False is never
    ''' returned.
    ''' </summary>
    Public Function UpdateData(ByVal ConnectionString As String, ByVal StoredProcedureName As String, Optional ByVal dtParameters As DataTable = Nothing) As Boolean

        Dim connection As New SqlConnection(ConnectionString)
        Dim command As New SqlCommand(StoredProcedureName, connection)

        command.CommandType = CommandType.StoredProcedure

        If dtParameters IsNot Nothing Then
            For i As Integer = 0 To dtParameters.Rows.Count - 1
                Dim ParameterName As String = dtParameters.Rows(i).Item(0).ToString()
                Dim ParameterValue As Object = dtParameters.Rows(i).Item(1)
                command.Parameters.AddWithValue(ParameterName, ParameterValue)
            Next
        End If

        Try
            connection.Open()
            command.ExecuteNonQuery()
            connection.Close()
            connection.Dispose()

            Return True

        Catch ex As Exception
            Throw (ex)
        Finally
            connection.Dispose()
        End Try

    End Function

#End Region

#Region "InsertData"

    ''' <summary>
    ''' Returns the procedure's RETURN value, captured by a parameter registered with ReturnValue
    ''' direction before the caller's parameters. SQL Server fills it only when execution completes,
    ''' so it is read after ExecuteNonQuery. A procedure without a RETURN statement yields 0.
    ''' </summary>
    Public Function InsertData(ByVal ConnectionString As String, ByVal StoredProcedureName As String, Optional ByVal dtParameters As DataTable = Nothing) As Integer

        Dim connection As New SqlConnection(ConnectionString)
        Dim command As New SqlCommand(StoredProcedureName, connection)

        command.CommandType = CommandType.StoredProcedure

        Dim outputParameter As SqlParameter = command.Parameters.Add("@Identity", SqlDbType.Int)
        outputParameter.Direction = ParameterDirection.ReturnValue

        If dtParameters IsNot Nothing Then
            For i As Integer = 0 To dtParameters.Rows.Count - 1
                Dim ParameterName As String = dtParameters.Rows(i).Item(0).ToString()
                Dim ParameterValue As Object = dtParameters.Rows(i).Item(1)
                command.Parameters.AddWithValue(ParameterName, ParameterValue)
            Next
        End If

        Dim Identity As Integer = 0

        Try
            connection.Open()
            command.ExecuteNonQuery()
            connection.Close()
            connection.Dispose()

            Identity = command.Parameters("@IDENTITY").Value

            Return Identity

        Catch ex As Exception
            Throw (ex)
        Finally
            connection.Dispose()
        End Try

    End Function

#End Region

End Class
