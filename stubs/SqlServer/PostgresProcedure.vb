' Stands in for SQL Server: runs one stored procedure call as the PostgreSQL function of the same name in
' lower case, with named arguments passed as parameters (never as SQL text).
Imports System.Text.RegularExpressions
Imports Npgsql
Imports NpgsqlTypes
Imports Npgsql.PostgresTypes

''' <summary>What a call answers: a result set (columns and rows of PostgreSQL text), a RETURN value, or an error.</summary>
Friend Class ProcedureResult
    Public Columns As List(Of ResultColumn)
    Public Rows As New List(Of String())
    Public ReturnValue As Integer
    Public ErrorNumber As Integer
    Public ErrorMessage As String
    Public Summary As String
End Class

Friend Class PostgresProcedure
    Private ReadOnly _lock As New Object
    Private _command As NpgsqlCommand

    ''' <summary>Cancels the running call (the client sent an attention).</summary>
    Public Sub Cancel()
        SyncLock _lock
            If _command IsNot Nothing Then
                Try
                    _command.Cancel()
                Catch ex As Exception
                End Try
            End If
        End SyncLock
    End Sub

    Public Function Run(procedure As String, parameters As List(Of RpcParameter)) As ProcedureResult
        Dim result As New ProcedureResult()
        ' "dbo.Name" and "[dbo].[Name]" name the same procedure as "Name".
        Dim name = procedure.Substring(procedure.LastIndexOf("."c) + 1).Trim("["c, "]"c, """"c)
        Try
            Using connection = Program.Postgres.OpenConnection()
                ' Only the part after the last dot is looked up, in lower case, so any schema
                ' prefix is ignored; SQL Server instead resolves the procedure within the named or
                ' default schema.
                Dim kind = FunctionKind(connection, name.ToLowerInvariant())
                If kind Is Nothing Then
                    result.ErrorNumber = 2812
                    result.ErrorMessage = $"Could not find stored procedure '{procedure}'."
                    result.Summary = "not found"
                    Return result
                End If

                Dim arguments As New List(Of String)
                Using command As New NpgsqlCommand()
                    command.Connection = connection
                    For Each p In parameters
                        If p.IsDefault Then Continue For ' not supplied: the function's DEFAULT applies
                        command.Parameters.Add(New NpgsqlParameter() With {
                            .NpgsqlDbType = NpgsqlDbType.Unknown,
                            .Value = If(CObj(p.Value), DBNull.Value)})
                        Dim placeholder = "$" & command.Parameters.Count
                        Dim argument = p.Name.TrimStart("@"c).ToLowerInvariant()
                        arguments.Add(If(argument = "", placeholder, QuoteIdentifier(argument) & " => " & placeholder))
                    Next
                    Dim call_ = QuoteIdentifier(name.ToLowerInvariant()) & "(" & String.Join(", ", arguments) & ")"
                    command.CommandText = If(kind = "table", "SELECT * FROM " & call_, If(kind = "procedure", "CALL " & call_, "SELECT " & call_))
                    ' Every value comes back as PostgreSQL's text; TokenWriter turns it into the column's type.
                    command.AllResultTypesAreUnknown = True

                    SyncLock _lock
                        _command = command
                    End SyncLock
                    Try
                        If kind = "void" OrElse kind = "procedure" Then
                            command.ExecuteNonQuery()
                            result.Summary = "done"
                        Else
                            ' Only the first result set is read, and a function that returns rows
                            ' leaves ReturnValue at 0; a SQL Server procedure can return several
                            ' result sets and a RETURN value together.
                            ReadResult(command, result)
                            If kind = "integer" Then
                                Dim value As Long
                                If result.Rows.Count > 0 AndAlso Long.TryParse(result.Rows(0)(0), value) AndAlso value >= Integer.MinValue AndAlso value <= Integer.MaxValue Then
                                    result.ReturnValue = CInt(value)
                                End If
                                result.Summary = $"return {result.ReturnValue}"
                            Else
                                result.Summary = $"{result.Rows.Count} row(s)"
                            End If
                        End If
                    Finally
                        SyncLock _lock
                            _command = Nothing
                        End SyncLock
                    End Try
                End Using
            End Using
        Catch ex As PostgresException
            result.Columns = Nothing
            ' Every PostgreSQL error is reported as 50000, the number SQL Server gives user
            ' RAISERROR messages, instead of a distinct number for each kind of error.
            result.ErrorNumber = 50000
            result.ErrorMessage = ex.MessageText
            result.Summary = $"error {ex.SqlState}: {ex.MessageText}"
        Catch ex As Exception
            result.Columns = Nothing
            result.ErrorNumber = 50000
            result.ErrorMessage = ex.Message
            result.Summary = "error: " & ex.Message
        End Try
        Return result
    End Function

    ''' <summary>How the function answers, from pg_proc: "table", "integer", "scalar", "void", "procedure", or
    ''' Nothing when there is no such function.</summary>
    Private Shared Function FunctionKind(connection As NpgsqlConnection, name As String) As String
        Const lookup As String =
            "SELECT p.prokind::text, p.proretset, t.typname::text, t.typtype::text " &
            "FROM pg_catalog.pg_proc p JOIN pg_catalog.pg_type t ON t.oid = p.prorettype " &
            "JOIN pg_catalog.pg_namespace n ON n.oid = p.pronamespace " &
            "WHERE p.proname = $1 AND pg_catalog.pg_function_is_visible(p.oid) AND p.prokind IN ('f', 'p') " &
            "AND n.nspname NOT IN ('pg_catalog', 'information_schema') LIMIT 1"
        Using command As New NpgsqlCommand(lookup, connection)
            command.Parameters.Add(New NpgsqlParameter() With {.Value = name})
            Using reader = command.ExecuteReader()
                If Not reader.Read() Then Return Nothing
                If reader.GetString(0) = "p" Then Return "procedure"
                Dim typeName = reader.GetString(2)
                If reader.GetBoolean(1) OrElse reader.GetString(3) = "c" OrElse typeName = "record" Then Return "table"
                If typeName = "void" Then Return "void"
                If typeName = "int2" OrElse typeName = "int4" OrElse typeName = "int8" Then Return "integer"
                Return "scalar"
            End Using
        End Using
    End Function

    Private Shared Sub ReadResult(command As NpgsqlCommand, result As ProcedureResult)
        Using reader = command.ExecuteReader()
            result.Columns = New List(Of ResultColumn)
            For i = 0 To reader.FieldCount - 1
                Dim type = reader.GetPostgresType(i)
                Dim domain = TryCast(type, PostgresDomainType)
                Dim oid = If(domain IsNot Nothing, domain.BaseType.OID, type.OID)
                result.Columns.Add(New ResultColumn With {.Name = reader.GetName(i), .Kind = KindOf(oid), .Scale = -1})
                If oid = 1700 Then
                    ' A declared numeric(p,s) shows in the type name; function results mostly have none.
                    Dim declared = Regex.Match(reader.GetDataTypeName(i), "numeric\(\d+,\s*(\d+)\)")
                    If declared.Success Then result.Columns(i).Scale = Integer.Parse(declared.Groups(1).Value)
                End If
            Next
            While reader.Read()
                Dim values(reader.FieldCount - 1) As String
                For i = 0 To reader.FieldCount - 1
                    If Not reader.IsDBNull(i) Then values(i) = reader.GetString(i)
                Next
                result.Rows.Add(values)
            End While
        End Using
        ' An undeclared numeric scale is the largest one among the values, kept within what .NET's Decimal holds.
        For i = 0 To result.Columns.Count - 1
            Dim c = result.Columns(i)
            If c.Kind <> ColumnKind.Decimal OrElse c.Scale >= 0 Then Continue For
            ' Unlike SQL Server, which reports the declared scale, this scale comes from the
            ' values. For example, "12.5" and "-3.125" give scale 3 and 2 whole digits, so the
            ' result is Min(3, 26) = 3.
            Dim scale = 0, wholeDigits = 1
            For Each row In result.Rows
                Dim v = row(i)
                If v Is Nothing OrElse v = "NaN" Then Continue For
                Dim dot = v.IndexOf("."c)
                If dot >= 0 Then scale = Math.Max(scale, v.Length - dot - 1)
                wholeDigits = Math.Max(wholeDigits, If(dot < 0, v.Length, dot) - If(v.StartsWith("-"), 1, 0))
            Next
            c.Scale = Math.Max(0, Math.Min(scale, 28 - wholeDigits))
        Next
        For Each c In result.Columns
            c.Scale = Math.Min(Math.Max(c.Scale, 0), 38)
        Next
    End Sub

    Private Shared Function KindOf(oid As UInteger) As ColumnKind
        Select Case oid
            Case 21UI : Return ColumnKind.SmallInt
            Case 23UI : Return ColumnKind.Int
            Case 20UI : Return ColumnKind.BigInt
            Case 16UI : Return ColumnKind.Bit
            Case 1700UI : Return ColumnKind.Decimal
            Case 700UI : Return ColumnKind.Real
            Case 701UI : Return ColumnKind.Float
            Case 1082UI, 1114UI, 1184UI : Return ColumnKind.DateTime ' date, timestamp, timestamptz
            Case 17UI : Return ColumnKind.Binary
            Case Else : Return ColumnKind.Text
        End Select
    End Function

    Private Shared Function QuoteIdentifier(name As String) As String
        Return """" & name.Replace("""", """""") & """"
    End Function
End Class
