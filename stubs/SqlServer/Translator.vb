' Stand-in for SQL Server: T-SQL tokenizer, statement splitter and translation to PostgreSQL.
Imports System.Text

Public Class Tok
  Public ReadOnly T As String, U As String, K As Char ' K: w word, v @variable, s string, n number, p punctuation

  Sub New(text As String, kind As Char)
    T = text : K = kind : U = text.ToUpperInvariant()
  End Sub
End Class

Public Class Stmt
  Public Kind As Char = "S"c ' S plain, I IF
  Public Toks As New List(Of Tok), Cond As New List(Of Tok)
  Public Body As Stmt
End Class

Public Module Tsql
  ReadOnly Hints As New HashSet(Of String) From {"NOLOCK", "UPDLOCK", "HOLDLOCK"}
  ReadOnly Starts As New HashSet(Of String) From {"SELECT", "INSERT", "UPDATE", "DELETE"}
  ' String columns of created tables sort and upper-case as a Turkish SQL Server collation does.
  Const TrCollate = " COLLATE ""tr-x-icu"""

  Function Tokenize(s As String) As List(Of Tok)
    Dim r As New List(Of Tok), i = 0
    While i < s.Length
      Dim c = s(i), j = i + 1
      Dim nx = If(j < s.Length, s(j), ChrW(0))
      If Char.IsWhiteSpace(c) Then
      ElseIf c = "-"c AndAlso nx = "-"c Then
        j = s.IndexOf(ChrW(10), i) : If j < 0 Then j = s.Length
      ElseIf c = "'"c OrElse ("Nn".Contains(c) AndAlso nx = "'"c) Then
        Dim st = If(c = "'"c, i, j) ' N'...' becomes '...'
        j = st + 1
        While j < s.Length AndAlso Not (s(j) = "'"c AndAlso (j + 1 >= s.Length OrElse s(j + 1) <> "'"c))
          j += If(s(j) = "'"c, 2, 1)
        End While
        j = Math.Min(j + 1, s.Length)
        r.Add(New Tok(s.Substring(st, j - st), "s"c))
      ElseIf Char.IsDigit(c) Then
        While j < s.Length AndAlso Char.IsDigit(s(j)) : j += 1 : End While
        r.Add(New Tok(s.Substring(i, j - i), "n"c))
      ElseIf Char.IsLetter(c) OrElse "_@".Contains(c) Then
        While j < s.Length AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "_"c) : j += 1 : End While
        r.Add(New Tok(s.Substring(i, j - i), If(c = "@"c, "v"c, "w"c)))
      Else
        r.Add(New Tok(s.Substring(i, j - i), "p"c))
      End If
      i = j
    End While
    Return Clean(r)
  End Function

  ' Drops table hints: db..T becomes db.T.
  Function Clean(t As List(Of Tok)) As List(Of Tok)
    Dim r As New List(Of Tok), i = 0
    While i < t.Count
      Dim x = t(i), e = HintEnd(t, If(x.U = "WITH", i + 1, i))
      If e > 0 Then
        i = e
      ElseIf Not (x.T = "." AndAlso r.Count > 0 AndAlso r(r.Count - 1).T = ".") Then
        r.Add(x)
      End If
      i += 1
    End While
    Return r
  End Function

  ' Index of the ")" that closes a table-hint list opening at i, else -1.
  Function HintEnd(t As List(Of Tok), i As Integer) As Integer
    If i >= t.Count OrElse t(i).T <> "(" Then Return -1
    Do
      i += 1
      If i >= t.Count OrElse Not Hints.Contains(t(i).U) Then Return -1
      i += 1
      If i < t.Count AndAlso t(i).T = ")" Then Return i
      If i >= t.Count OrElse t(i).T <> "," Then Return -1
    Loop
  End Function

  Function Depth(x As Tok) As Integer
    If x.T = "(" OrElse (x.K = "w"c AndAlso x.U = "CASE") Then Return 1
    If x.T = ")" OrElse (x.K = "w"c AndAlso x.U = "END") Then Return -1
    Return 0
  End Function

  ' Whether x (at depth 0) begins a new statement after the tokens in cur; a WITH query runs to the batch's end.
  Function IsStart(x As Tok, cur As List(Of Tok)) As Boolean
    Return x.K = "w"c AndAlso Starts.Contains(x.U) AndAlso cur(0).U <> "WITH"
  End Function

  ' Reads one statement starting at i.
  Function ParseOne(t As List(Of Tok), ByRef i As Integer) As Stmt
    Dim st As New Stmt, d = 0
    If t(i).U = "IF" Then
      st.Kind = "I"c : i += 1
      While i < t.Count AndAlso Not (d = 0 AndAlso st.Cond.Count > 0 AndAlso IsStart(t(i), st.Cond))
        d += Depth(t(i)) : st.Cond.Add(t(i)) : i += 1
      End While
      st.Body = ParseOne(t, i)
      Return st
    End If
    st.Toks.Add(t(i)) : d = Depth(t(i)) : i += 1
    While i < t.Count
      Dim x = t(i)
      If d = 0 AndAlso IsStart(x, st.Toks) Then Exit While
      d += Depth(x) : st.Toks.Add(x) : i += 1
    End While
    Return st
  End Function

  ' Index of the ")" matching the "(" at i.
  Function CloseOf(t As List(Of Tok), i As Integer) As Integer
    Dim d = 0
    For j = i To t.Count - 1
      d += If(t(j).T = "(", 1, If(t(j).T = ")", -1, 0))
      If d = 0 Then Return j
    Next
    Return t.Count - 1
  End Function

  ' PostgreSQL text of one statement; @names are numbered $1.. in the order of names.
  Function Translate(src As List(Of Tok), names As List(Of String)) As String
    Dim t As New List(Of Tok)(src)
    For k = t.Count - 2 To 1 Step -1 ' TOP n -> LIMIT n at the end of that SELECT
      If t(k).U = "TOP" AndAlso t(k - 1).U = "SELECT" Then
        Dim n = t(k + 1), j = k + 2, d = 0
        While j < t.Count
          d += If(t(j).T = "(", 1, If(t(j).T = ")", -1, 0))
          If d < 0 Then Exit While
          j += 1
        End While
        t.InsertRange(j, {New Tok("LIMIT", "w"c), n})
        t.RemoveRange(k, 2)
      End If
    Next
    Dim create = t.Count > 1 AndAlso t(0).U = "CREATE" AndAlso t(1).U = "TABLE"
    Dim sb As New StringBuilder, onTrue As New HashSet(Of Integer)
    Dim i = 0
    While i < t.Count
      Dim x = t(i), s = x.T, nx = If(i + 1 < t.Count, t(i + 1).U, "")
      Dim pv = If(i > 0, t(i - 1), Nothing)
      If x.K = "v"c Then
        If Not names.Contains(x.U) Then names.Add(x.U)
        s = "$" & (names.IndexOf(x.U) + 1)
      ElseIf x.K = "w"c Then
        If x.U = "ISNULL" AndAlso nx = "(" Then
          s = "COALESCE"
        ElseIf x.U = "OUTER" AndAlso nx = "APPLY" Then
          s = "LEFT JOIN LATERAL" : i += 1
          onTrue.Add(CloseOf(t, i + 1) + 1)
        ElseIf pv IsNot Nothing AndAlso ((create AndAlso pv.K = "w"c) OrElse pv.U = "AS") Then
          s = If(MapType(t, i, create), s)
        End If
      End If
      If sb.Length > 0 AndAlso x.T <> "." AndAlso pv IsNot Nothing AndAlso pv.T <> "." Then sb.Append(" ")
      sb.Append(s)
      If onTrue.Contains(i) Then sb.Append(" ON TRUE")
      i += 1
    End While
    Return sb.ToString()
  End Function

  ' PostgreSQL type for a T-SQL type name at i (in CREATE TABLE, or in CAST(x AS type)); Nothing to keep it.
  Function MapType(t As List(Of Tok), ByRef i As Integer, create As Boolean) As String
    Dim u = t(i).U, r As String
    Dim hasArg = i + 3 < t.Count AndAlso t(i + 1).T = "(" AndAlso t(i + 3).T = ")"
    Dim arg = If(hasArg, t(i + 2).U, Nothing), after = If(hasArg, i + 4, i + 1)
    If Not create AndAlso (after >= t.Count OrElse t(after).T <> ")") Then Return Nothing
    Select Case u
      Case "VARCHAR", "NVARCHAR"
        r = If(arg Is Nothing, "text", "varchar(" & arg & ")")
        If create Then r &= TrCollate
      Case "DATETIME" : r = "timestamp(3)"
      Case "BIT" : r = "smallint"
      Case Else : Return Nothing
    End Select
    If hasArg Then i += 3
    Return r
  End Function
End Module
