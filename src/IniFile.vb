' Holds a text file in memory and reads or rewrites settings in it with regular expressions. Load
' must run first: it stores the path and keeps the whole file as one string. Every getter searches
' that string and every setter rewrites it. The setters change only memory; Save writes the string
' back, and only to a file that still exists. Key bindings are text of the form
' Bindings=(Name="X",Command="Y"), looked up either by command or by name.
Imports System.IO
Imports System.Text.RegularExpressions
Public Class IniFile
    Private c_filename As String
    Private c_delimiter As String
    Private c_lines As List(Of String)

    Private c_alllines As String

    ''' <summary>
    ''' With no file name nothing is loaded, so Load must be called before any getter or setter.
    ''' </summary>
    Public Sub New(Optional ByVal FileName As String = Nothing, Optional ByVal Delimiter As String = "=")
        If Not IsNothing(FileName) Then
            Load(FileName, Delimiter)
        End If
    End Sub

    Public Sub Load(ByVal FileName As String, ByVal Delimiter As String)
        c_filename = FileName
        c_lines = File.ReadAllLines(FileName).ToList
        ' The text is read as UTF-8, and this string, not the line list, is what the other members
        ' search and Save writes.
        c_alllines = File.ReadAllText(FileName, System.Text.Encoding.UTF8)
    End Sub

    ''' <summary>
    ''' Scans every match and keeps the last one whose group 1 equals pName, returning its
    ''' pGroupSecond group, or "" when none matches. pGroupMaster only gates the group count; the
    ''' name is always compared with group 1.
    ''' </summary>
    Public Function getValueByPattern(ByVal pName As String, ByVal pPattern As String, Optional ByVal pGroupMaster As Integer = 1, Optional ByVal pGroupSecond As Integer = 2) As String
        Dim readValue As String = ""
        Debug.WriteLine(pPattern)
        Dim oRegex As Regex = New Regex(pPattern)
        For Each oMatch As Match In oRegex.Matches(c_alllines)
            If oMatch.Groups.Count >= pGroupMaster Then
                If oMatch.Groups(1).Value = pName Then
                    readValue = oMatch.Groups(pGroupSecond).Value
                End If
            Else
                readValue = ""
            End If
        Next
        Return readValue
    End Function


    ''' <summary>
    ''' Returns group 1 of the last match in the text, or "" when nothing matches.
    ''' </summary>
    Public Function getValueByPattern(ByVal pPattern As String, Optional ByVal pMode As RegexOptions = RegexOptions.None) As String
        Dim readValue As String = ""
        Debug.WriteLine(pPattern)
        Dim oRegex As Regex = New Regex(pPattern, pMode)
        For Each oMatch As Match In oRegex.Matches(c_alllines)
            readValue = oMatch.Groups(1).Value
        Next
        Return readValue
    End Function


    ''' <summary>
    ''' Reads the first match whose group 1 equals pName, splits its group 2 on commas and strips
    ''' one leading character (two when it starts with a space) and one trailing character from each
    ''' item. For example, group 2 "A", "B" splits into "A" and  "B", which become A and B.
    ''' </summary>
    Public Function getTablesByPattern(ByVal pName As String, ByVal pPattern As String) As String()
        ' With no matching name, the result is a one-slot array holding Nothing.
        Dim readValues(0) As String

        For Each oMatch As Match In Regex.Matches(c_alllines, pPattern)
            If oMatch.Groups.Count >= 1 Then
                If oMatch.Groups(1).Value = pName Then
                    'récupération des valeurs
                    Dim l_groups_values As String = oMatch.Groups(2).Value
                    'split en array
                    Dim substr As String() = l_groups_values.Split(New Char() {","c})
                    Dim val As String
                    For i = 0 To substr.Count - 1
                        If i < substr.Count - 1 Then
                            ' The array starts with one slot and grows by one for each item but
                            ' the last, so it ends with exactly one slot per item.
                            ReDim Preserve readValues(0 To readValues.Count)
                        End If
                        val = substr(i)
                        'nettoyage de la valeur
                        If val.Trim = "" Then
                            ' An empty item, as a trailing comma or () gives, stays empty.
                            val = ""
                        Else
                            If val.Substring(0, 1) = " " Then
                                val = val.Remove(0, 2)
                            Else
                                val = val.Remove(0, 1)
                            End If
                            val = val.Remove(val.Count - 1, 1)
                        End If
                        readValues(i) = val
                    Next
                    ' Only the first match with this name is read.
                    Exit For
                End If

            End If
        Next

        Return readValues
    End Function


    ''' <summary>
    ''' Returns the single capital letter bound to command pName from the first matching Bindings
    ''' entry, or "" if there is none. pName goes into the pattern as regex syntax, not literal
    ''' text.
    ''' </summary>
    Public Function getKeyByPattern(ByVal pName As String) As String
        Dim readValue As String = ""
        '   Bindings=(Name="B",Command="IncreaseThrottle") 
        Dim oPattern As String = "Bindings=\(Name=""([A-Z]{1})"",Command=""" + pName + """\)"
        Dim oRegex As Regex = New Regex(oPattern)
        For Each oMatch As Match In oRegex.Matches(c_alllines)
            If oMatch.Groups.Count >= 1 Then
                readValue = oMatch.Groups.Item(1).Value
                Exit For
            End If
        Next
        Return readValue
    End Function


    ''' <summary>
    ''' Reverse lookup: returns the command, made of letters and underscores, bound to key pName.
    ''' </summary>
    Public Function getKeyByName(ByVal pName As String) As String
        Dim readValue As String = ""
        '   Bindings=(Name="B",Command="IncreaseThrottle") 
        Dim oPattern As String = "Bindings=\(Name=""" + pName + """,Command=""([A-Za-z_]*)""\)"
        Dim oRegex As Regex = New Regex(oPattern)
        For Each oMatch As Match In oRegex.Matches(c_alllines)
            If oMatch.Groups.Count >= 1 Then
                readValue = oMatch.Groups.Item(1).Value
                Exit For
            End If
        Next
        Return readValue
    End Function


    ''' <summary>
    ''' Takes the first text pPattern matches and replaces pSubPattern inside it with pValue. It
    ''' then replaces every literal copy of the original match in the whole string with the edited
    ''' text. For example, pattern Throttle=[0-9.]+ with sub-pattern [0-9.]+ and value 0.5 turns
    ''' Throttle=0.100000 into Throttle=0.5.
    ''' </summary>
    Public Function SetValueByPattern(ByVal pPattern As String, ByVal pSubPattern As String, ByVal pValue As String) As Boolean
        'Throttle=0.100000
        Dim oSubval As String
        Dim oFulllines As String = c_alllines
        Dim oRegex As Regex = New Regex(pPattern)
        Dim oVar As String = oRegex.Match(c_alllines).Value

        Dim oSubRegex As Regex = New Regex(pSubPattern)
        oSubval = oSubRegex.Replace(oVar, pValue)

        ' The matched text is reused as a pattern, so it is escaped to match literally.
        Dim oSubvar As String = Regex.Escape(oVar)

        Dim oSecRegex As Regex = New Regex(oSubvar)
        c_alllines = oSecRegex.Replace(c_alllines, oSubval)

        ' Comparing with the copy taken before editing tells the caller whether anything was
        ' replaced; nothing is saved here.
        Return oFulllines <> c_alllines
    End Function

    ''' <summary>
    ''' Rebinds command pName to key pValue by swapping the quoted capital letter in its Bindings
    ''' entry, so Name="R" becomes Name="T" for pValue T.
    ''' </summary>
    Public Function SetKeyByPattern(ByVal pName As String, ByVal pValue As String) As Boolean
        'Bindings=(Name="R",Command="RepairMode") 
        Dim oPattern As String = "Bindings=\(Name=""([A-Z]{1})"",Command=""" + pName + """\)"
        Dim oSubPattern As String
        Dim oSubval As String
        Dim oFulllines As String = c_alllines
        Dim oRegex As Regex = New Regex(oPattern)
        Dim oVar As String = oRegex.Match(c_alllines).Value

        ' (Name="R"
        oSubPattern = """" + pValue + """"
        ' Only a single quoted capital letter matches, so the longer quoted command name is left
        ' alone.
        Dim oSubRegex As Regex = New Regex("""([A-Z]{1})""")
        oSubval = oSubRegex.Replace(oVar, oSubPattern)

        Dim oSubvar As String = Regex.Escape(oVar)
        Dim oSecRegex As Regex = New Regex(oSubvar)
        c_alllines = oSecRegex.Replace(c_alllines, oSubval)

        Return oFulllines <> c_alllines
    End Function
    ''' <summary>
    ''' Gives key pName the command pValue by rewriting only the Command="..." part of its Bindings
    ''' entry, then replacing every copy of that entry.
    ''' </summary>
    Public Function SetKeyByName(ByVal pName As String, ByVal pValue As String) As Boolean
        'Bindings=(Name="R",Command="RepairMode") 
        'Bindings=(Name="Throttle",Command="firefox_incrthrottle") 
        Dim oPattern As String = "Bindings=\(Name=""" + pName + """,Command=""([A-Za-z_]*)""\)"
        Dim oSubPattern As String
        Dim oSubval As String
        Dim oFulllines As String = c_alllines
        Dim oRegex As Regex = New Regex(oPattern)
        Dim oVar As String = oRegex.Match(c_alllines).Value

        ' (Name="R"
        oSubPattern = "Command=""" + pValue + """"
        Dim oSubRegex As Regex = New Regex("Command=""([A-Za-z_]*)""")
        oSubval = oSubRegex.Replace(oVar, oSubPattern)

        Dim oSubvar As String = Regex.Escape(oVar)
        Dim oSecRegex As Regex = New Regex(oSubvar)
        c_alllines = oSecRegex.Replace(c_alllines, oSubval)

        Return oFulllines <> c_alllines
    End Function

    ''' <summary>
    ''' Writes the whole edited string back. When the file no longer exists, nothing is written and
    ''' the edits stay only in memory.
    ''' </summary>
    Public Sub Save()
        If IO.File.Exists(c_filename) Then
            File.WriteAllText(c_filename, c_alllines)
        End If
    End Sub

End Class
