Public Class IniReaderTests
    Private cesta As String

    <SetUp>
    Public Sub Založit()
        cesta = IO.Path.Combine(IO.Path.GetTempPath(), "IniReaderTests.ini")
        IO.File.Delete(cesta)
    End Sub

    <TearDown>
    Public Sub Uklidit()
        IO.File.Delete(cesta)
    End Sub

    <Test>
    Public Sub MissingFileSectionOrKeyGivesTheDefault()
        Dim ini As New workIni.IniReader(cesta)
        Assert.AreEqual("d", ini.ReadString("A", "k", "d"))
        Assert.AreEqual(0, ini.GetSectionNames.Count)
        ini.Write("A", "k", "x")
        Assert.AreEqual("d", ini.ReadString("B", "k", "d"))
        Assert.AreEqual(7, ini.ReadInteger("A", "Del", 7))
        Assert.AreEqual(7, ini.ReadInteger("A", "k", 7), "a value that is no number")
        Assert.IsTrue(ini.ReadBoolean("A", "GrEff", True))
    End Sub

    <Test>
    Public Sub WriteAddsOrOverwritesAndReadsBack()
        Dim ini As New workIni.IniReader(cesta)
        ini.Write("Beta", "from", "RA")
        ini.Write("Alfa", "Del", "4")
        ini.Write("Beta", "path", "C:\a b\x.exe")
        ini.Write("beta", "From", "RC")
        Assert.AreEqual("RC", ini.ReadString("Beta", "from", Nothing))
        Assert.AreEqual("C:\a b\x.exe", ini.ReadString("Beta", "path", Nothing))
        Assert.AreEqual(4, ini.ReadInteger("Alfa", "Del", 0))
        Assert.AreEqual({"Beta", "Alfa"}, ini.GetSectionNames)
        Assert.AreEqual({"[Beta]", "From=RC", "path=C:\a b\x.exe", "[Alfa]", "Del=4"}, IO.File.ReadAllLines(cesta))
    End Sub

    <Test>
    Public Sub EachCallGoesToTheFile()
        Dim ini As New workIni.IniReader(cesta)
        IO.File.WriteAllLines(cesta, {"[General]", " GrEff = False "})
        Assert.IsFalse(ini.ReadBoolean("General", "GrEff", True))
        IO.File.Delete(cesta)
        Assert.IsTrue(ini.ReadBoolean("General", "GrEff", True))
        ini.Write("X", "from", "FA")
        Assert.AreEqual({"X"}, ini.GetSectionNames)
    End Sub
End Class
