''' <summary>
''' EasyIni: フォント設定を USEditor.ini に書いて、次の起動で読み戻す
''' </summary>
Public Class EasyIniTests
  ''' <summary>
  ''' xUnit builds a new instance per test, so each test gets its own unused temp file.
  ''' </summary>
  Private ReadOnly path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".ini")

  Private Function Open(section As String) As EasyIni.EasyIni
    ' A fresh EasyIni per step means every call rereads what the previous one wrote.
    Return New EasyIni.EasyIni(path) With {.INIAppName = section}
  End Function

  <Fact>
  Public Sub SettingsRoundTripThroughANewFile()
    Open("UnityScriptEditor").EasySetStr("FONT", "DejaVu Sans Mono")
    Open("UnityScriptEditor").EasySetVal("SIZE", 11)
    ' The second write replaces the SIZE line, so the file keeps one SIZE=12 and no blank lines.
    Open("UnityScriptEditor").EasySetVal("SIZE", 12)
    Assert.Equal("DejaVu Sans Mono", Open("UnityScriptEditor").EasyGetStr("FONT"))
    Assert.Equal(12, Open("UnityScriptEditor").EasyGetVal("SIZE"))
    Assert.Equal({"[UnityScriptEditor]", "FONT=DejaVu Sans Mono", "SIZE=12"}, IO.File.ReadAllLines(path))
  End Sub

  <Fact>
  Public Sub OtherSectionsAndKeysAreLeftAsTheyWere()
    IO.File.WriteAllLines(path, {"[Other]", "FONT=Keep", "[UnityScriptEditor]", "SIZE=9", "[Last]", "X=1"})
    Open("UnityScriptEditor").EasySetStr("FONT", "Mono")
    Assert.Equal("Keep", Open("Other").EasyGetStr("FONT"))
    ' FONT=Keep under [Other] lies outside the searched section, so FONT is added after SIZE=9,
    ' just before [Last].
    Assert.Equal({"[Other]", "FONT=Keep", "[UnityScriptEditor]", "SIZE=9", "FONT=Mono", "[Last]", "X=1"}, IO.File.ReadAllLines(path))
  End Sub
End Class
