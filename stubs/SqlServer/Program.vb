' Stand-in for SQL Server: command line, compatibility objects, --load scripts and the TCP listener.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Npgsql

Module Program
  Public PgConn As String

  ' Created in public when missing: T-SQL string '+' and OBJECT_ID('db..T', 'U') (NULL when the
  ' table does not exist).
  Const Compat = "DO $d$ BEGIN " &
    "IF to_regprocedure('public.object_id(text,text)') IS NULL THEN " &
    "CREATE FUNCTION public.object_id(text, text) RETURNS int LANGUAGE sql STABLE AS $$ SELECT to_regclass(" &
    "replace($1, '..', '.'))::oid::int $$; END IF; " &
    "IF to_regoperator('public.+(text,text)') IS NULL THEN " &
    "CREATE OPERATOR public.+ (LEFTARG = text, RIGHTARG = text, FUNCTION = textcat); END IF; END $d$"

  Function Main(args As String()) As Integer
    Dim port = 14330, loads As New List(Of String)
    For i = 0 To args.Length - 2
      Select Case args(i)
        Case "--port" : port = CInt(args(i + 1))
        Case "--pg" : PgConn = args(i + 1)
        Case "--load" : loads.Add(args(i + 1))
      End Select
    Next
    Try
      Using c As New NpgsqlConnection(PgConn)
        c.Open()
        Dim eng As New Engine(c, "public")
        eng.Exec(Compat)
        For Each f In loads
          ' A GO line with a repeat count, such as sqlcmd accepts, does not match and stays inside
          ' the batch text.
          For Each b In Regex.Split(IO.File.ReadAllText(f), "^[ \t]*GO[ \t]*\r?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
            eng.RunBatch(b, New Dictionary(Of String, Object), New TdsOut(), &HFD)
          Next
        Next
      End Using
    Catch ex As Exception
      Console.Error.WriteLine(ex.Message)
      Return 1
    End Try
    Dim l As New TcpListener(IPAddress.Loopback, port)
    l.Start()
    Console.WriteLine("listening on 127.0.0.1:" & port)
    Dim id = 51
    Do
      Dim s As New Session(l.AcceptTcpClient(), id)
      id += 1
      Call New Thread(AddressOf s.Run) With {.IsBackground = True}.Start()
    Loop
  End Function
End Module
