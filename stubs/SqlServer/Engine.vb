' Stand-in for SQL Server: runs the statements of a T-SQL batch on PostgreSQL through Npgsql.
Imports Npgsql
Imports NpgsqlTypes

Public Class SqlErr
  Inherits Exception
  Public ReadOnly Number As Integer

  Sub New(n As Integer, msg As String)
    MyBase.New(msg) : Number = n
  End Sub
End Class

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

  ' Pooled connection reused: open transaction rolled back (unless kept), login database again.
  Sub Reset(rollback As Boolean)
    If rollback AndAlso InTx Then Tx("ROLLBACK")
    Use(LoginDb)
  End Sub

  Sub RunBatch(sql As String, prms As Dictionary(Of String, Object), o As TdsOut, tok As Integer)
    Vars = prms
    Dim t = Tokenize(sql), i = 0
    While i < t.Count
      Dim st = ParseOne(t, i)
      If st IsNot Nothing Then RunStmt(st, o, tok)
    End While
  End Sub

  Sub RunStmt(st As Stmt, o As TdsOut, tok As Integer)
    If st.Kind = "I"c Then
      Dim c = Tokenize("SELECT CASE WHEN")
      c.AddRange(st.Cond) : c.AddRange(Tokenize("THEN 1 ELSE 0 END"))
      Dim b = If(CInt(Query(c).Rows(0)(0)) = 1, st.Body, st.Other)
      If b IsNot Nothing Then RunStmt(b, o, tok)
      Return
    End If
    If st.Kind = "B"c Then
      For Each s In st.Block : RunStmt(s, o, tok) : Next
      Return
    End If
    Dim t = st.Toks, k0 = t(0).U, k1 = If(t.Count > 1, t(1).U, "")
    If k0 = "DECLARE" Then ' DECLARE @a TYPE [= expr], ...
      Dim j = 1
      While j < t.Count
        Dim e = j + 1, d = 0, eq = -1
        While e < t.Count AndAlso Not (d = 0 AndAlso t(e).T = ",")
          If d = 0 AndAlso eq < 0 AndAlso t(e).T = "=" Then eq = e
          d += Depth(t(e)) : e += 1
        End While
        Vars(t(j).U) = If(eq < 0, DBNull.Value, Scalar(t.GetRange(eq + 1, e - eq - 1)))
        j = e + 1
      End While
    ElseIf k0 = "SET" Then ' SET @v = expr; SET options are ignored
      If t(1).K = "v"c Then Vars(k1) = Scalar(t.GetRange(3, t.Count - 3))
    ElseIf k0 = "USE" Then
      Use(t(1).T) : o.EnvStr(1, t(1).T, LoginDb)
    ElseIf k1 = "DATABASE" AndAlso (k0 = "CREATE" OrElse k0 = "DROP") Then
      Dim nm = """" & t(t.Count - 1).T.ToLowerInvariant() & """"
      RunSql(If(k0 = "CREATE", "CREATE SCHEMA " & nm, "DROP SCHEMA IF EXISTS " & nm & " CASCADE"), New List(Of String))
      o.Done(tok, 1, 0, 0)
    ElseIf k0 <> "PRINT" AndAlso Not (k0 = "SELECT" AndAlso Assign(t)) Then
      o.Result(Query(t), tok)
    End If
  End Sub

  ' SELECT [TOP n] @a = x, @b = y FROM ...: the variables take the last row's values. False when
  ' the SELECT assigns no variable.
  Function Assign(t As List(Of Tok)) As Boolean
    Dim q As New List(Of Tok), vs As New List(Of String), d = 0, j = 0
    Dim first = If(t.Count > 2 AndAlso t(1).U = "TOP", If(t(2).T = "(", 5, 3), 1)
    While j < t.Count
      If d = 0 AndAlso t(j).K = "v"c AndAlso j + 1 < t.Count AndAlso t(j + 1).T = "=" AndAlso (j = first OrElse t(j - 1).T = ",") Then
        vs.Add(t(j).U) : j += 2
      Else
        d += Depth(t(j)) : q.Add(t(j)) : j += 1
      End If
    End While
    If vs.Count = 0 Then Return False
    Dim r = Query(q)
    If r.Rows.Count = 0 Then Return True
    For k = 0 To vs.Count - 1 : Vars(vs(k)) = r.Rows(r.Rows.Count - 1)(k) : Next
    Return True
  End Function

  Function Scalar(expr As List(Of Tok)) As Object
    Dim q = Tokenize("SELECT")
    q.AddRange(expr)
    Dim r = Query(q)
    Return If(r.Rows.Count > 0, r.Rows(0)(0), DBNull.Value)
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
  Function RunSql(sql As String, names As List(Of String), Optional asText As Boolean = False) As QResult
    If InTx Then Exec("SAVEPOINT s")
    Try
      Dim r As New QResult
      Using c As New NpgsqlCommand(sql, Conn)
        For Each n In names
          If Not Vars.ContainsKey(n) Then Throw New SqlErr(137, "Must declare the scalar variable """ & n & """.")
          c.Parameters.Add(Param(Vars(n), asText))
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
    Catch ex As Exception
      If InTx Then Exec("ROLLBACK TO SAVEPOINT s; RELEASE SAVEPOINT s")
      ' A string parameter whose type the statement does not fix (SELECT @p) goes again as text.
      If Not asText AndAlso TryCast(ex, PostgresException)?.SqlState = "42P18" Then Return RunSql(sql, names, True)
      Throw
    End Try
  End Function

  ' Strings go untyped so that PostgreSQL converts them to the column's type as SQL Server does.
  Shared Function Param(v As Object, asText As Boolean) As NpgsqlParameter
    Dim p As New NpgsqlParameter With {.Value = If(v, DBNull.Value)}
    If v Is Nothing OrElse TypeOf v Is DBNull OrElse TypeOf v Is String Then
      p.NpgsqlDbType = If(asText, NpgsqlDbType.Text, NpgsqlDbType.Unknown)
    ElseIf TypeOf v Is Boolean Then
      p.Value = CShort(If(CBool(v), 1, 0))
    ElseIf TypeOf v Is DateTime Then
      p.NpgsqlDbType = NpgsqlDbType.Timestamp
    End If
    Return p
  End Function
End Class
