' Holds the Jet/Access connection string and shared database helpers. Each helper opens its own
' short-lived connection and binds its values as positional parameters. It also holds number
' formatters that fail silently, and a text normalizer that builds lowercase, dash-separated
' strings.
Imports System.Data.OleDb
Module ModuleDB
    ''' <summary>
    ''' The database file Datenbank.mdb is expected next to the executable; Microsoft.Jet.OLEDB.4.0
    ''' is a 32-bit-only provider.
    ''' </summary>
    Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Datenbank.mdb;"
    ''' <summary>
    ''' Returns False on any failure, and the exception is discarded. Werte fill the ? placeholders in order.
    ''' </summary>
    Public Function Execute_SQL(ByVal strSQL As String, ByVal ParamArray Werte() As Object) As Boolean
        Try
            Using objConnection As New OleDbConnection(ConnString)
                Dim cmd As New OleDbCommand(strSQL, objConnection)
                ' AddWithValue infers each parameter's OLE DB type from the runtime type of the
                ' value passed.
                For Each Wert As Object In Werte
                    cmd.Parameters.AddWithValue("?", Wert)
                Next
                objConnection.Open()
                cmd.ExecuteNonQuery()
                objConnection.Close()
                Return True
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function Get_SQL_Value(ByVal strSQL As String, ByVal ParamArray Werte() As Object)
        Try
            Using objConnection As New OleDbConnection(ConnString)
                Dim retval As Object
                Dim cmd As New OleDbCommand(strSQL, objConnection)
                For Each Wert As Object In Werte
                    cmd.Parameters.AddWithValue("?", Wert)
                Next
                objConnection.Open()
                ' ExecuteScalar yields the first column of the first row, Nothing when there are
                ' no rows, or DBNull when that field is null.
                retval = cmd.ExecuteScalar()
                objConnection.Close()
                Return retval
            End Using
        Catch ex As Exception
            ' Because an error returns 0, callers cannot tell a failed query from a real 0 result.
            Return 0
        End Try
    End Function
    Public Function FormatOne(ByVal Zahl As Object)
        ' If FormatNumber raises an error, for example on DBNull or text, execution skips the
        ' Return and the function returns Nothing.
        On Error Resume Next
        ' Uses one decimal, a leading zero, a minus sign rather than parentheses, and digit
        ' grouping, all in the current culture; for example, 1234.56 becomes "1,234.6" under
        ' en-US.
        Return FormatNumber(Zahl, 1, TriState.True, TriState.False, TriState.True)
    End Function
    Public Function FormatTwo(ByVal Zahl As Object)
        On Error Resume Next
        Return FormatNumber(Zahl, 2, TriState.True, TriState.False, TriState.True)
    End Function
    Public Function normalize(ByVal inputString As String) As String
        Dim strRet As String
        ' Lowercasing first means only lowercase forms of accented letters need mappings; for
        ' example, "É" becomes "é" and then "e".
        strRet = LCase(inputString)
        strRet = Trim(strRet)
        strRet = Replace(strRet, "«", "")
        strRet = Replace(strRet, "»", "")
        ' Replacements run in order and repeated dashes are not merged; for example, "Müller &
        ' Co." becomes "mueller--co-".
        strRet = Replace(strRet, ".", "-")
        strRet = Replace(strRet, " ", "-")
        strRet = Replace(strRet, ";", "-")
        strRet = Replace(strRet, ",", "-")
        strRet = Replace(strRet, ">", "")
        strRet = Replace(strRet, "<", "")
        strRet = Replace(strRet, "|", "")
        strRet = Replace(strRet, "ç", "c")
        strRet = Replace(strRet, "á", "a")
        strRet = Replace(strRet, "à", "a")
        strRet = Replace(strRet, "è", "e")
        strRet = Replace(strRet, "ô", "o")
        strRet = Replace(strRet, "ó", "o")
        strRet = Replace(strRet, "é", "e")
        strRet = Replace(strRet, "'", "")
        strRet = Replace(strRet, """", "")
        strRet = Replace(strRet, "^", "")
        strRet = Replace(strRet, "@", "at")
        strRet = Replace(strRet, ":", "-")
        strRet = Replace(strRet, "!", "")
        strRet = Replace(strRet, "/", "-")
        strRet = Replace(strRet, "+", "")
        strRet = Replace(strRet, "&", "")
        strRet = Replace(strRet, "´", "")
        strRet = Replace(strRet, "ö", "oe")
        strRet = Replace(strRet, "ä", "ae")
        strRet = Replace(strRet, "ü", "ue")
        strRet = Replace(strRet, "ß", "ss")
        strRet = Replace(strRet, "ø", "o")
        strRet = Replace(strRet, "%", "")
        strRet = Replace(strRet, "?", "")
        strRet = Replace(strRet, "*", "")
        strRet = Replace(strRet, "\", "-")
        strRet = Replace(strRet, "æ", "-")
        strRet = Replace(strRet, "ý", "y")
        strRet = Replace(strRet, "µ", "u")
        strRet = Replace(strRet, "®", "")
        strRet = Replace(strRet, "°", "")
        strRet = Replace(strRet, "²", "")
        strRet = Replace(strRet, "³", "")
        Return strRet
    End Function
End Module
