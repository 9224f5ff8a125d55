' Stands in for the Jet 4.0 engine's reading of a connection string (the file it names, found as
' Windows finds it) and of its SQL dialect, handing both on to SQLite.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports Mono.Data.Sqlite

Friend Module JetSql

    ''' <summary>Format in which Mono.Data.Sqlite stores a DateTime (its ISO8601 default, time
    ''' fractions only when present); #date# literals become text of the same form so that they
    ''' compare with stored values as dates do.</summary>
    Friend Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"

    ''' <summary>A closed SQLite connection to the file that the Jet connection string names. The
    ''' Jet password and every other key are ignored; a missing file is an error, as with Jet.</summary>
    Friend Function Connection(jetConnectionString As String) As SqliteConnection
        Dim b As New SqliteConnectionStringBuilder()
        b.DataSource = DataSourcePath(jetConnectionString)
        b.FailIfMissing = True
        Return New SqliteConnection(b.ConnectionString)
    End Function

    ''' <summary>Runs work on the connection's file: a missing file and SQLite's errors come out
    ''' as the provider's errors (message on one line), which the program shows as Err.Description.</summary>
    Friend Function Guard(Of T)(connection As IDbConnection, work As Func(Of T)) As T
        Dim file = New SqliteConnectionStringBuilder(connection.ConnectionString).DataSource
        If Not IO.File.Exists(file) Then Throw New OleDb.OleDbException("Could not find file '" & file & "'.")
        Dim opened = connection.State = ConnectionState.Closed
        Try
            If opened Then
                connection.Open()
                ' Jet keeps the file's relationships: SQLite checks its FOREIGN KEY clauses only when asked.
                Using p As New SqliteCommand("PRAGMA foreign_keys = ON", DirectCast(connection, SqliteConnection))
                    p.ExecuteNonQuery()
                End Using
            End If
            Return work()
        Catch ex As SqliteException
            Throw New OleDb.OleDbException(ex.Message.Replace(vbCrLf, ": ").Replace(vbLf, ": "), ex)
        Finally
            If opened Then connection.Close()
        End Try
    End Function

    ''' <summary>The `Data Source=` value of a Jet connection string, as a path of this machine.</summary>
    Friend Function DataSourcePath(jetConnectionString As String) As String
        For Each part In jetConnectionString.Split(";"c)
            Dim i = part.IndexOf("="c)
            If i > 0 AndAlso String.Equals(part.Substring(0, i).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                Return ResolvePath(part.Substring(i + 1).Trim().Trim(""""c))
            End If
        Next
        Return ""
    End Function

    ''' <summary>Reads a Windows path (backslashes, any letter case) as the file system here has it:
    ''' each piece is the entry of that name in its folder, matched exactly or else ignoring case.
    ''' Pieces that do not exist yet are kept as written.</summary>
    Friend Function ResolvePath(windowsPath As String) As String
        Dim p = windowsPath.Replace("\"c, "/"c)
        Dim current = If(p.StartsWith("/"), "/", Directory.GetCurrentDirectory())
        For Each piece In p.Split("/"c)
            If piece = "" OrElse piece = "." Then Continue For
            If piece = ".." Then current = If(Path.GetDirectoryName(current), "/") : Continue For
            Dim found As String = Nothing
            If Directory.Exists(current) Then
                For Each entry In Directory.EnumerateFileSystemEntries(current)
                    Dim name = Path.GetFileName(entry)
                    If name = piece Then found = name : Exit For
                    If found Is Nothing AndAlso String.Equals(name, piece, StringComparison.OrdinalIgnoreCase) Then found = name
                Next
            End If
            current = Path.Combine(current, If(found, piece))
        Next
        Return current
    End Function

    ''' <summary>Jet SQL as SQLite reads it. String literals and [names] pass as they are (SQLite
    ''' takes [ ] quoting and ? parameters); #date# literals become stored-date text; a number
    ''' glued to a word (`Legajo = 123And ...`) gets the space Jet's reader supplies.</summary>
    Friend Function Translate(sql As String) As String
        Dim o As New StringBuilder(sql.Length + 16)
        Dim i = 0
        While i < sql.Length
            Dim c = sql(i)
            Dim j = i + 1
            If c = "'"c OrElse c = "["c Then
                Dim close = If(c = "'"c, "'"c, "]"c)
                While j < sql.Length
                    If sql(j) = close Then
                        If close = "'"c AndAlso j + 1 < sql.Length AndAlso sql(j + 1) = "'"c Then j += 1 Else Exit While
                    End If
                    j += 1
                End While
                j = Math.Min(j + 1, sql.Length)
                o.Append(sql, i, j - i)
            ElseIf c = "#"c AndAlso sql.IndexOf("#"c, j) > 0 Then
                j = sql.IndexOf("#"c, j) + 1
                Dim d As Date
                If TryJetDate(sql.Substring(i + 1, j - i - 2), d) Then
                    o.Append("'"c).Append(d.ToString(DateFormat, CultureInfo.InvariantCulture)).Append("'"c)
                Else
                    o.Append(sql, i, j - i) ' left for SQLite to reject, so the error comes when the query runs
                End If
            ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c) : j += 1 : End While
                o.Append(sql, i, j - i)
            ElseIf Char.IsDigit(c) Then
                While j < sql.Length AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c) : j += 1 : End While
                o.Append(sql, i, j - i)
                If j < sql.Length AndAlso (Char.IsLetter(sql(j)) OrElse sql(j) = "_"c) Then o.Append(" "c)
            Else
                o.Append(c)
            End If
            i = j
        End While
        Return o.ToString()
    End Function

    ''' <summary>The date of a #...# literal read as Jet reads it: y-m-d when the year comes first,
    ''' otherwise month first when that is a valid date, else day first; two-digit years 00-29 are
    ''' 20xx; an optional time (H:mm[:ss] [AM/PM]) follows.</summary>
    Friend Function TryJetDate(text As String, ByRef result As Date) As Boolean
        Dim m = RegularExpressions.Regex.Match(text.Trim(),
            "^(\d{1,4})[/\-.](\d{1,2})[/\-.](\d{1,4})(?:\s+(\d{1,2}):(\d{2})(?::(\d{2}))?\s*([aApP])?\.?\s*[mM]?\.?)?$")
        If Not m.Success Then Return False
        Dim a = CInt(m.Groups(1).Value), b = CInt(m.Groups(2).Value), c = CInt(m.Groups(3).Value)
        Dim y, mo, d As Integer
        If m.Groups(1).Value.Length > 2 Then
            y = a : mo = b : d = c
        Else
            y = c
            If m.Groups(3).Value.Length <= 2 Then y += If(y < 30, 2000, 1900)
            If ValidDate(y, a, b) Then mo = a : d = b Else mo = b : d = a
        End If
        If Not ValidDate(y, mo, d) Then Return False
        result = New Date(y, mo, d)
        If m.Groups(4).Success Then
            Dim h = CInt(m.Groups(4).Value)
            Dim ampm = m.Groups(7).Value.ToLowerInvariant()
            If ampm = "p" AndAlso h < 12 Then h += 12
            If ampm = "a" AndAlso h = 12 Then h = 0
            Dim mi = CInt(m.Groups(5).Value), s = If(m.Groups(6).Success, CInt(m.Groups(6).Value), 0)
            If h > 23 OrElse mi > 59 OrElse s > 59 Then Return False
            result = result.Add(New TimeSpan(h, mi, s))
        End If
        Return True
    End Function

    Private Function ValidDate(y As Integer, mo As Integer, d As Integer) As Boolean
        Return y >= 100 AndAlso y <= 9999 AndAlso mo >= 1 AndAlso mo <= 12 AndAlso d >= 1 AndAlso d <= Date.DaysInMonth(y, mo)
    End Function

End Module
