''' <summary>
''' Tests three helpers: IniFile, which reads and rewrites key=value lines, parenthesised lists and
''' Name/Command bindings; Serialise, which turns objects into XML text or files and back; and the
''' private folder hash of cls_md5. Each IniFileTests instance writes a fresh temporary file in its
''' constructor and deletes it in Dispose, and xUnit builds a new instance for every test, so no
''' test sees another's edits. SerialiseTests inherits WindowTest only to answer the error box
''' through OnModal.
''' </summary>
Public Class IniFileTests
    Implements IDisposable

    ''' <summary>
    ''' Group one is the key and group two the rest of the line; the lines below are joined with
    ''' line feeds only, so [^\n]* stops exactly at the end of each line.
    ''' </summary>
    Private Const Pair As String = "(\w+)=([^\n]*)"
    ''' <summary>
    ''' Group two is the text inside the parentheses; the tests expect it split at commas with the
    ''' quotes removed, so Maps gives three names.
    ''' </summary>
    Private Const List As String = "(\w+)=\(([^)]*)\)"
    Private ReadOnly c_file As String = IO.Path.GetTempFileName()
    Private ReadOnly c_ini As BrilaZo.IniFile

    Public Sub New()
        ' The two Bindings lines share one key, so the binding lookups tell them apart by their
        ' Name and Command values rather than by the key.
        IO.File.WriteAllText(c_file, String.Join(vbLf,
            "[Engine]",
            "Throttle=0.100000",
            "Name=Pilot",
            "Mode=fast+safe",
            "Maps=(""Abydos"", ""Chulak"", ""Dakara"")",
            "Empty=()",
            "Trailing=(""Abydos"", )",
            "Bindings=(Name=""B"",Command=""IncreaseThrottle"")",
            "Bindings=(Name=""R"",Command=""RepairMode"")"))
        c_ini = New BrilaZo.IniFile(c_file)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(c_file)
    End Sub

    <Fact>
    Public Sub ReadsValuesListsAndBindings()
        Assert.Equal("Pilot", c_ini.getValueByPattern("Name", Pair))
        ' This overload takes a whole pattern and its options: Multiline lets ^ and $ match at
        ' each line break, so only the Throttle line's remainder is captured.
        Assert.Equal("0.100000", c_ini.getValueByPattern("^Throttle=(.*)$", Text.RegularExpressions.RegexOptions.Multiline))
        Assert.Equal({"Abydos", "Chulak", "Dakara"}, c_ini.getTablesByPattern("Maps", List))
        ' An empty list still yields one element, the empty string, and a trailing comma adds an
        ' empty last element.
        Assert.Equal({""}, c_ini.getTablesByPattern("Empty", List))
        Assert.Equal({"Abydos", ""}, c_ini.getTablesByPattern("Trailing", List))
        ' getKeyByPattern goes from a Command to its Name, and getKeyByName from a Name to its
        ' Command.
        Assert.Equal("R", c_ini.getKeyByPattern("RepairMode"))
        Assert.Equal("IncreaseThrottle", c_ini.getKeyByName("B"))
    End Sub

    <Fact>
    Public Sub ChangesAValueAndBindings_AndSavesThem()
        ' The first pattern finds the line and the second the part replaced within it: "=\S+" in
        ' "Mode=fast+safe" becomes "=slow", giving "Mode=slow".
        Assert.True(c_ini.SetValueByPattern("Throttle=[0-9.]+", "[0-9.]+", "0.5"))
        Assert.True(c_ini.SetValueByPattern("Mode=\S+", "=\S+", "=slow"))
        Assert.True(c_ini.SetKeyByPattern("RepairMode", "T"))
        Assert.True(c_ini.SetKeyByName("B", "DecreaseThrottle"))
        c_ini.Save()
        ' A second instance reads the file from disk, so these checks pass only if Save wrote
        ' every change.
        Dim saved As New BrilaZo.IniFile(c_file)
        Assert.Equal("0.5", saved.getValueByPattern("Throttle", Pair))
        Assert.Equal("slow", saved.getValueByPattern("Mode", Pair))
        Assert.Equal("T", saved.getKeyByPattern("RepairMode"))
        Assert.Equal("DecreaseThrottle", saved.getKeyByName("B"))
    End Sub

    <Fact>
    Public Sub NoMatch_GivesAnEmptyValueAndAListOfOneEmptyElement()
        Assert.Equal("", c_ini.getValueByPattern("Missing", Pair))
        Assert.Equal("", c_ini.getKeyByPattern("Missing"))
        Assert.True(String.IsNullOrEmpty(Assert.Single(c_ini.getTablesByPattern("Missing", List))))
    End Sub

    <Fact>
    Public Sub SetThatChangesNothing_ReturnsFalse()
        ' B is already bound to IncreaseThrottle, so nothing changes and False comes back.
        Assert.False(c_ini.SetKeyByName("B", "IncreaseThrottle"))
        Assert.False(c_ini.SetValueByPattern("Missing=[0-9.]+", "[0-9.]+", "1"))
    End Sub

    <Fact>
    Public Sub Save_AfterTheFileWasRemoved_WritesNothing()
        IO.File.Delete(c_file)
        Assert.True(c_ini.SetKeyByPattern("RepairMode", "T"))
        c_ini.Save()
        ' With the file gone, Save does not create it again.
        Assert.False(IO.File.Exists(c_file))
    End Sub

End Class

Public Class SerialiseTests
    Inherits WindowTest

    Private ReadOnly c_list As New List(Of String) From {"Abydos", "Chulak"}
    Private ReadOnly c_serialise As New BrilaZo.Serialise()

    <Fact>
    Public Sub ObjectToXmlTextAndBack()
        Dim xml = c_serialise.Serialise(c_list, c_list.GetType())
        Assert.Contains("<string>Abydos</string>", xml)
        Dim back As Object = Nothing
        c_serialise.Unserialise(xml, back, c_list.GetType())
        Assert.Equal(c_list, back)
    End Sub

    <Fact>
    Public Sub ObjectToFile_ReplacesTheFile_AndBackThroughAStream()
        Dim file = IO.Path.GetTempFileName()
        ' The old text is longer than the XML written, so leftovers would remain if the file were
        ' only overwritten from its start.
        IO.File.WriteAllText(file, New String("x"c, 4096))
        c_serialise.Serialise(c_list, c_list.GetType(), file)
        Dim back As Object = Nothing
        Using stream = IO.File.OpenRead(file)
            c_serialise.Unserialise(stream, back, c_list.GetType())
        End Using
        IO.File.Delete(file)
        Assert.Equal(c_list, back)
    End Sub

    <Fact>
    Public Sub ATypeTheSerializerRefuses_ShowsTheErrorAndGivesNoText()
        Dim xml As String = Nothing
        ' XmlSerializer refuses Uri because it has no parameterless constructor; OnModal closes
        ' the error box so the call can return its empty text.
        OnModal(Sub(b) b.Close(), Sub() xml = c_serialise.Serialise(New Uri("http://localhost/"), GetType(Uri)))
        Assert.Equal("", xml)
    End Sub

End Class

Public Class Md5Tests

    <Fact>
    Public Sub FolderHash_TakesTheFileNames_AndAnEmptyFolderHasOne()
        Dim folder = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        ' The hash method is private, so it is reached by reflection, with a new cls_md5 for each
        ' call.
        Dim hash = Function() GetType(BrilaZo.cls_md5).GetMethod("CreateMd5ForFolder", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(New BrilaZo.cls_md5(), {folder})
        IO.File.WriteAllText(IO.Path.Combine(folder, "a.ini"), "x")
        Dim first = hash()
        IO.File.Move(IO.Path.Combine(folder, "a.ini"), IO.Path.Combine(folder, "b.ini"))
        ' The content is unchanged and only the name differs, so file names take part in the hash.
        Assert.NotEqual(first, hash())
        IO.File.Delete(IO.Path.Combine(folder, "b.ini"))
        ' An emptied folder must give this fixed value.
        Assert.Equal("D41D8CD98F00B204E9800998ECF8427E", hash())
        IO.Directory.Delete(folder)
    End Sub

End Class
