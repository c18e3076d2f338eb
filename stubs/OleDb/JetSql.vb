' Part of the stand-in for the Jet OLE DB provider (System.Data.OleDb), which hands the work to SQLite: turns the
' Access SQL the program writes into SQLite SQL, and the values bound to its ? markers into what SQLite stores.
' Only the Access constructs the program uses are translated; quoted text is left as it is.
' Dates are stored as text 'yyyy-MM-dd HH:mm:ss' (a time alone on 1899-12-30, as Jet keeps it), Yes/No as 1/0.
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class JetSql
        ' One operand of &: a name, a quoted literal set aside, or a (bracketed) call such as Trim(Nombre).
        Private Const Operando As String = "(?:[\w.]*\s*\((?>[^()]+|\((?<n>)|\)(?<-n>))*(?(n)(?!))\)|[\w.\x01]+)"
        Private Const Opciones As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline

        Friend Shared Function Traduce(ByVal sql As String) As String
            ' Quoted literals are set aside as \x01<n>\x01 while the rest is rewritten. Jet keeps no U+0000 in them.
            Dim literales As New Collections.Generic.List(Of String)
            sql = Regex.Replace(sql.Replace(ChrW(0), ""), "'(?:[^']|'')*'",
                                Function(m As Match)
                                    literales.Add(m.Value)
                                    Return ChrW(1) & (literales.Count - 1) & ChrW(1)
                                End Function)

            ' #MM/dd/yyyy#, #hh:mm:ss# (often with spaces inside the #) -> 'yyyy-MM-dd HH:mm:ss'.
            sql = Regex.Replace(sql, "#([^#]*)#", Function(m As Match) Fecha(m))
            ' True / False -> 1 / 0.
            sql = Regex.Replace(sql, "\b(True|False)\b", Function(m As Match) If(m.Value.ToLowerInvariant() = "true", "1", "0"), Opciones)
            ' a & b -> COALESCE(a,'') || COALESCE(b,''): Jet joins text taking Null as ''; SQLite's & is a bit-and.
            sql = Regex.Replace(sql, Operando & "(?=\s*&)|(?<=&\s*)" & Operando, "COALESCE($&,'')").Replace("&", "||")
            ' DELETE * FROM t -> DELETE FROM t.
            sql = Regex.Replace(sql, "^\s*DELETE\s+\*\s+FROM\b", "DELETE FROM", Opciones)
            ' UPDATE (A INNER JOIN B ON ..) INNER JOIN C ON .. SET C.x=.. [WHERE ..]: SQLite updates one table, so
            ' the rows of C are the ones the joins and the WHERE pick.
            Dim union As Match = Regex.Match(sql, "^\s*UPDATE\s+(?<de>.+?\bJOIN\b.+?)\s+SET\s+(?<tabla>\w+)\.(?<set>.+?)(?:\s+WHERE\s+(?<donde>.+))?$", Opciones)
            If union.Success Then
                Dim tabla As String = union.Groups("tabla").Value
                sql = "UPDATE " & tabla & " SET " & Regex.Replace(union.Groups("set").Value, "\b" & tabla & "\.", "", Opciones) &
                      " WHERE rowid IN (SELECT " & tabla & ".rowid FROM " & union.Groups("de").Value &
                      If(union.Groups("donde").Success, " WHERE " & union.Groups("donde").Value, "") & ")"
            End If

            Return Regex.Replace(sql, "\x01(\d+)\x01", Function(m As Match) literales(CInt(m.Groups(1).Value)))
        End Function

        ' A Jet date/time literal (month first); one that can't be read is left for SQLite to reject.
        Private Shared Function Fecha(ByVal literal As Match) As String
            Dim valor As Date
            If Not Date.TryParse(literal.Groups(1).Value.Trim(), Globalization.CultureInfo.GetCultureInfo("en-US"),
                                 Globalization.DateTimeStyles.NoCurrentDateDefault, valor) Then Return literal.Value
            Return "'" & Texto(valor) & "'"
        End Function

        ' The stored text of a date; a time with no date falls on 1899-12-30, Jet's day zero.
        Friend Shared Function Texto(ByVal valor As Date) As String
            If valor.Date = Date.MinValue Then valor = New Date(1899, 12, 30).Add(valor.TimeOfDay)
            Return valor.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
        End Function

        ' A value bound to ?: dates as their stored text, Yes/No as 1/0, money as Double, Nothing as Null.
        Friend Shared Function Valor(ByVal dato As Object) As Object
            If dato Is Nothing Then Return DBNull.Value
            If TypeOf dato Is Date Then Return Texto(CDate(dato))
            If TypeOf dato Is Boolean Then Return If(CBool(dato), 1, 0)
            If TypeOf dato Is Decimal Then Return CDbl(dato)
            Return dato
        End Function
    End Class

End Namespace
