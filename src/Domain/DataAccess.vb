Imports System.Configuration
Imports System.Reflection
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' Runs SQL against the database named by the connection string "LabDB". Values are bound as
    ''' parameters @p0, @p1, ... in the order given.
    ''' </summary>
    Friend Module DataAccess

        Function Connect() As NpgsqlConnection
            Dim connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("LabDB").ConnectionString)
            connection.Open()
            Return connection
        End Function

        Function Command(ByVal connection As NpgsqlConnection, ByVal sql As String, ByVal values() As Object) As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(sql, connection)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
            Next
            Return cmd
        End Function

        ''' <summary>
        ''' The table is named, so that it can be kept in ViewState.
        ''' </summary>
        Function Query(ByVal sql As String, ParamArray values() As Object) As DataTable
            Dim table As New DataTable("Result")
            Using connection As NpgsqlConnection = Connect()
                Using adapter As New NpgsqlDataAdapter(Command(connection, sql, values))
                    adapter.Fill(table)
                End Using
            End Using
            Return table
        End Function

        Sub Execute(ByVal connection As NpgsqlConnection, ByVal sql As String, ParamArray values() As Object)
            Command(connection, sql, values).ExecuteNonQuery()
        End Sub

        ''' <summary>
        ''' The text and number properties of a result object, which are the columns of its table.
        ''' </summary>
        Function Fields(ByVal type As Type) As PropertyInfo()
            Return type.GetProperties().Where(Function(p) p.PropertyType Is GetType(String) OrElse p.PropertyType Is GetType(Integer)).ToArray()
        End Function

        ''' <summary>
        ''' Inserts the key columns and every field of item into table.
        ''' </summary>
        Sub Insert(ByVal connection As NpgsqlConnection, ByVal table As String, ByVal item As Object, ByVal keyNames() As String, ByVal keyValues() As Object)
            Dim props As PropertyInfo() = Fields(item.GetType())
            Dim names As String() = keyNames.Concat(props.Select(Function(p) p.Name)).ToArray()
            Dim values As Object() = keyValues.Concat(props.Select(Function(p) p.GetValue(item))).ToArray()
            Execute(connection, "insert into " & table & " (" & String.Join(", ", names) & ") values (" & String.Join(", ", names.Select(Function(n, i) "@p" & i)) & ")", values)
        End Sub

        ''' <summary>
        ''' Sets each field of item from the column of the same name; NULL becomes an empty string.
        ''' </summary>
        Function Load(Of T As New)(ByVal row As DataRow) As T
            Dim item As New T
            For Each p As PropertyInfo In Fields(GetType(T))
                If Not IsDBNull(row(p.Name)) Then
                    p.SetValue(item, Convert.ChangeType(row(p.Name), p.PropertyType))
                ElseIf p.PropertyType Is GetType(String) Then
                    p.SetValue(item, "")
                End If
            Next
            Return item
        End Function

    End Module

End Namespace
