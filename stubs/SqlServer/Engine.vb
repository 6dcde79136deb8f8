' Stand-in for SQL Server: runs the statements of a T-SQL batch on PostgreSQL through Npgsql.
Imports Npgsql
Imports NpgsqlTypes

Public Class QResult
  Public Names As String(), Types As Type(), Rows As New List(Of Object())
  Public Affected As Integer = -1, Cmd As Integer
End Class

Public Class Engine
  Public ReadOnly Conn As NpgsqlConnection, LoginDb As String
  Public InTx As Boolean
  Dim Vars As New Dictionary(Of String, Object)

  Sub New(c As NpgsqlConnection, db As String)
    Conn = c : LoginDb = db : Use(db)
  End Sub

  Sub Exec(sql As String)
    Using c As New NpgsqlCommand(sql, Conn) : c.ExecuteNonQuery() : End Using
  End Sub

  ' A SQL Server database is a schema; its name folds to lower case.
  Sub Use(db As String)
    Exec("SET search_path TO """ & db.ToLowerInvariant().Replace("""", """""") & """, public")
  End Sub

  Sub Tx(cmd As String)
    Exec(cmd) : InTx = cmd = "BEGIN"
  End Sub

  ' Pooled connection reused: login database again.
  Sub Reset()
    Use(LoginDb)
  End Sub

  Sub RunBatch(sql As String, prms As Dictionary(Of String, Object), o As TdsOut, tok As Integer)
    Vars = prms
    Dim t = Tokenize(sql), i = 0
    While i < t.Count
      RunStmt(ParseOne(t, i), o, tok)
    End While
  End Sub

  Sub RunStmt(st As Stmt, o As TdsOut, tok As Integer)
    If st.Kind = "I"c Then
      Dim c = Tokenize("SELECT CASE WHEN")
      c.AddRange(st.Cond) : c.AddRange(Tokenize("THEN 1 ELSE 0 END"))
      If CInt(Query(c).Rows(0)(0)) = 1 Then RunStmt(st.Body, o, tok)
      Return
    End If
    Dim t = st.Toks, k0 = t(0).U, k1 = If(t.Count > 1, t(1).U, "")
    If k0 = "DECLARE" Then ' DECLARE @a TYPE
      Vars(k1) = DBNull.Value
    ElseIf k0 = "USE" Then
      Use(t(1).T) : o.EnvStr(1, t(1).T, LoginDb)
    ElseIf k1 = "DATABASE" AndAlso (k0 = "CREATE" OrElse k0 = "DROP") Then
      Dim nm = """" & t(t.Count - 1).T.ToLowerInvariant() & """"
      RunSql(If(k0 = "CREATE", "CREATE SCHEMA " & nm, "DROP SCHEMA IF EXISTS " & nm & " CASCADE"), New List(Of String))
      o.Done(tok, 1, 0, 0)
    ElseIf Not (k0 = "SELECT" AndAlso Assign(t)) Then
      o.Result(Query(t), tok)
    End If
  End Sub

  ' SELECT @a = expr FROM ...: the variable takes the row's value. False when the SELECT assigns
  ' no variable.
  Function Assign(t As List(Of Tok)) As Boolean
    If t(1).K <> "v"c OrElse t(2).T <> "=" Then Return False
    Dim q As New List(Of Tok) From {t(0)}
    q.AddRange(t.GetRange(3, t.Count - 3))
    Vars(t(1).U) = Query(q).Rows(0)(0)
    Return True
  End Function

  Function Query(t As List(Of Tok)) As QResult
    Dim names As New List(Of String)
    Dim r = RunSql(Translate(t, names), names)
    Dim d = 0
    For Each x In t ' the statement's kind for the row count of DONE
      Dim k = If(d = 0 AndAlso r.Cmd = 0, Array.IndexOf({"INSERT", "DELETE", "UPDATE"}, x.U), -1)
      If k >= 0 Then r.Cmd = &HC3 + k
      d += Depth(x)
    Next
    Return r
  End Function

  ' Runs one statement; inside a transaction under a savepoint, so that a failing statement
  ' leaves the transaction usable as SQL Server does.
  Function RunSql(sql As String, names As List(Of String)) As QResult
    If InTx Then Exec("SAVEPOINT s")
    Try
      Dim r As New QResult
      Using c As New NpgsqlCommand(sql, Conn)
        For Each n In names
          c.Parameters.Add(Param(Vars(n)))
        Next
        Using rd = c.ExecuteReader()
          If rd.FieldCount > 0 Then
            ReDim r.Names(rd.FieldCount - 1), r.Types(rd.FieldCount - 1)
            For k = 0 To rd.FieldCount - 1
              r.Names(k) = If(rd.GetName(k) = "?column?", "", rd.GetName(k).ToUpperInvariant())
              r.Types(k) = rd.GetFieldType(k)
            Next
            While rd.Read()
              Dim v(rd.FieldCount - 1) As Object
              rd.GetValues(v) : r.Rows.Add(v)
            End While
          End If
          r.Affected = rd.RecordsAffected
        End Using
      End Using
      If InTx Then Exec("RELEASE SAVEPOINT s")
      Return r
    Catch
      If InTx Then Exec("ROLLBACK TO SAVEPOINT s; RELEASE SAVEPOINT s")
      Throw
    End Try
  End Function

  ' Strings go untyped so that PostgreSQL converts them to the column's type as SQL Server does.
  Shared Function Param(v As Object) As NpgsqlParameter
    Dim p As New NpgsqlParameter With {.Value = If(v, DBNull.Value)}
    If v Is Nothing OrElse TypeOf v Is DBNull OrElse TypeOf v Is String Then
      p.NpgsqlDbType = NpgsqlDbType.Unknown
    ElseIf TypeOf v Is Boolean Then
      p.Value = CShort(If(CBool(v), 1, 0))
    ElseIf TypeOf v Is DateTime Then
      p.NpgsqlDbType = NpgsqlDbType.Timestamp
    End If
    Return p
  End Function
End Class
