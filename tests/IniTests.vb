''' <summary>
''' Writes one value into a fresh temporary ini file and reads it back as text and as an integer,
''' with section and key in other letter case, then expects a missing key or section to give the
''' caller's default.
''' </summary>
Public Class IniTests

    <Fact>
    Public Sub IniValueIsWrittenAndReadBackAndAMissingKeyGivesItsDefault()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "IniTests.ini")
        IO.File.Delete(file)
        BasIniFunc.WriteIniString("M1_F1", "MaxLogEvent", "5000", file)
        Assert.Equal("5000", BasIniFunc.GetIni("M1_F1", "MaxLogEvent", "", file))
        Assert.Equal(5000, BasIniFunc.GetIniInt("m1_f1", "maxlogevent", file))
        Assert.Equal("none", BasIniFunc.GetIni("M1_F1", "Missing", "none", file))
        Assert.Equal(-1, BasIniFunc.GetPrivateProfileInt("Other", "MaxLogEvent", -1, file))
    End Sub
End Class
