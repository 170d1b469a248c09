' Stand-in for Microsoft SQL Server: the light T-SQL to SQLite rewrite. A batch is split into
' statements (at ';' and at GO lines); [bracketed] names become "quoted" names, dbo. and [dbo].
' qualifiers go, N'..' loses its N, (MAX) lengths go, and date literals such as '2026-1-5 3:04:05'
' are written as '2026-01-05 03:04:05' so that they compare with the stored dates.

Public Module TSql
    Private ReadOnly reGo As New Regex("^\s*GO\s*$", RegexOptions.IgnoreCase Or RegexOptions.Multiline)
    Private ReadOnly reMax As New Regex("^\(\s*MAX\s*\)", RegexOptions.IgnoreCase)
    Private ReadOnly reDate As New Regex("^(\d{4})-(\d{1,2})-(\d{1,2})(?:[ T](\d{1,2}):(\d{1,2})(?::(\d{1,2})(\.\d+)?)?)?$")

    Public Function Split(ByVal sSql As String) As List(Of String)
        Dim list As New List(Of String)
        For Each sPart As String In reGo.Split(sSql)
            Dim sb As New StringBuilder()
            Dim i As Integer = 0
            Dim n As Integer = sPart.Length
            While i < n
                Dim c As Char = sPart(i)
                If c = "'"c Then
                    Dim sLit As String = ReadQuoted(sPart, i, "'"c)
                    sb.Append("'").Append(DateLiteral(sLit).Replace("'", "''")).Append("'")
                ElseIf c = "["c OrElse c = """"c Then
                    Dim sName As String = ReadQuoted(sPart, i, If(c = "["c, "]"c, """"c))
                    If Not SkipDbo(sName, sPart, i) Then sb.Append("""").Append(sName.Replace("""", """""")).Append("""")
                ElseIf c = "-"c AndAlso i + 1 < n AndAlso sPart(i + 1) = "-"c Then
                    While i < n AndAlso sPart(i) <> vbLf
                        i += 1
                    End While
                ElseIf c = "/"c AndAlso i + 1 < n AndAlso sPart(i + 1) = "*"c Then
                    Dim j As Integer = sPart.IndexOf("*/", i + 2)
                    i = If(j < 0, n, j + 2)
                    sb.Append(" ")
                ElseIf c = ";"c Then
                    Add(list, sb)
                    i += 1
                ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                    Dim j As Integer = i
                    While j < n AndAlso (Char.IsLetterOrDigit(sPart(j)) OrElse "_@#$".IndexOf(sPart(j)) >= 0)
                        j += 1
                    End While
                    Dim sWord As String = sPart.Substring(i, j - i)
                    i = j
                    If (sWord = "N" OrElse sWord = "n") AndAlso i < n AndAlso sPart(i) = "'"c Then
                        ' N'text' is 'text'
                    ElseIf Not SkipDbo(sWord, sPart, i) Then
                        sb.Append(sWord)
                    End If
                ElseIf c = "("c AndAlso reMax.IsMatch(sPart.Substring(i, Math.Min(12, n - i))) Then
                    i = sPart.IndexOf(")"c, i) + 1
                Else
                    sb.Append(c)
                    i += 1
                End If
            End While
            Add(list, sb)
        Next
        Return list
    End Function

    Private Sub Add(ByVal list As List(Of String), ByVal sb As StringBuilder)
        Dim s As String = sb.ToString().Trim()
        If s <> "" Then list.Add(s)
        sb.Clear()
    End Sub

    ''' <summary>Reads 'text', [name] or "name" starting at i (doubled closing characters escape themselves) and moves i past it.</summary>
    Private Function ReadQuoted(ByVal s As String, ByRef i As Integer, ByVal cClose As Char) As String
        Dim sb As New StringBuilder()
        Dim j As Integer = i + 1
        While j < s.Length
            If s(j) = cClose Then
                If j + 1 < s.Length AndAlso s(j + 1) = cClose Then
                    sb.Append(cClose)
                    j += 2
                    Continue While
                End If
                Exit While
            End If
            sb.Append(s(j))
            j += 1
        End While
        i = j + 1
        Return sb.ToString()
    End Function

    ''' <summary>True (and i moved past the dot) when the name is the dbo schema in front of a name.</summary>
    Private Function SkipDbo(ByVal sName As String, ByVal s As String, ByRef i As Integer) As Boolean
        If Not String.Equals(sName, "dbo", StringComparison.OrdinalIgnoreCase) OrElse i >= s.Length OrElse s(i) <> "."c Then Return False
        i += 1
        Return True
    End Function

    Private Function DateLiteral(ByVal s As String) As String
        Dim m As Match = reDate.Match(s)
        If Not m.Success Then Return s
        Dim sDate As String = m.Groups(1).Value & "-" & m.Groups(2).Value.PadLeft(2, "0"c) & "-" & m.Groups(3).Value.PadLeft(2, "0"c)
        If Not m.Groups(4).Success Then Return sDate
        Return sDate & " " & m.Groups(4).Value.PadLeft(2, "0"c) & ":" & m.Groups(5).Value.PadLeft(2, "0"c) & ":" &
               If(m.Groups(6).Success, m.Groups(6).Value.PadLeft(2, "0"c), "00") & m.Groups(7).Value
    End Function
End Module
