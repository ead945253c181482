Public Class StarterTests
    Private Const RunD As String = "Software\Microsoft\Windows\CurrentVersion\RunD"
    Private ReadOnly dočasná As String = IO.Path.Combine(IO.Path.GetTempPath(), "StarterTests")
    Private starter As Starter
    Private commonStartup As Object

    <SetUp>
    Public Sub Založit()
        For Each soubor In {"SaveD.ini", "set.ini", "tempDelayed.ini"}
            IO.File.Delete(IO.Path.Combine(Složka, soubor))
        Next
        commonStartup = PrázdnáCommonStartup(dočasná)
    End Sub

    <TearDown>
    Public Sub Uklidit()
        If starter IsNot Nothing AndAlso Not starter.IsDisposed Then starter.Close()
        For Each název In {"TestAlfa", "TestBeta"}
            Registr(Microsoft.Win32.Registry.CurrentUser, RunD, název, Nothing)
        Next
        NastavitCommonStartup(commonStartup)
    End Sub

    ''' <summary>Puts a delayed entry under HKCU RunD and its section into SaveD.ini: after its delay,
    ''' touch creates the file that its argument names.</summary>
    Private Function Položka(ByVal název As String, ByVal zpoždění As Integer) As String
        Dim soubor As String = IO.Path.Combine(dočasná, název & ".txt")
        Registr(Microsoft.Win32.Registry.CurrentUser, RunD, název, """C:\Program Files\" & název & "\app.exe"" -min")
        Dim saveD As New workIni.IniReader(IO.Path.Combine(Složka, "SaveD.ini"))
        saveD.Write(název, "Del", zpoždění)
        saveD.Write(název, "CP", "/usr/bin/touch")
        saveD.Write(název, "FP", """/usr/bin/touch"" " & soubor)
        Return soubor
    End Function

    Private Sub Spustit()
        starter = New Starter
        starter.Show()
        Application.DoEvents()
    End Sub

    <Test>
    Public Sub S1_LaunchesEachDelayedEntryAtItsSecondInDelayOrderAndCloses()
        Dim alfa As String = Položka("TestAlfa", 2), beta As String = Položka("TestBeta", 1)
        Spustit()
        Assert.IsTrue(Čekat(Function() IO.File.Exists(beta), 6))
        Assert.AreEqual("1", starter.lblSekunda.Text)
        Assert.IsFalse(IO.File.Exists(alfa))
        Assert.IsTrue(Čekat(Function() IO.File.Exists(alfa), 3))
        Assert.AreEqual("2", starter.lblSekunda.Text)
        Assert.AreEqual("TestAlfa", starter.lblNázev.Text)
        Assert.AreEqual("""/usr/bin/touch"" " & alfa, starter.lblCesta.Text)
        Dim spuštěno As Date = Date.Now
        Assert.IsTrue(Čekat(Function() starter.lblChyba.Text = "Zpráva: Spouštění hotovo", 2))
        Assert.IsTrue(Čekat(Function() starter.IsDisposed, 9))
        Assert.That((Date.Now - spuštěno).TotalSeconds, Iz.InRange(6, 8.5))
        Dim tempDelayed As New workIni.IniReader(IO.Path.Combine(Složka, "tempDelayed.ini"))
        Assert.AreEqual("RC", tempDelayed.ReadString("TestAlfa", "from", Nothing))
        Assert.AreEqual("C:\Program Files\TestAlfa\app.exe", tempDelayed.ReadString("TestAlfa", "path", Nothing))
        Assert.AreEqual("""C:\Program Files\TestAlfa\app.exe"" -min", tempDelayed.ReadString("TestAlfa", "FullPath", Nothing))
    End Sub

    <Test>
    Public Sub S1_OrdersTheEntriesByTheirDelayPaddedToThreeDigits()
        Položka("TestAlfa", 100)
        Položka("TestBeta", 9)
        Spustit()
        Assert.AreEqual({"009 TestBeta", "100 TestAlfa"}, starter.ListBox1.Items.Cast(Of String).Where(Function(i) i.Contains(" Test")))
    End Sub

    <Test>
    Public Sub S1_ReadsTheTargetOfAShortcutInTheAllUsersStartupFolderD()
        ZapsatZástupce(IO.Path.Combine(dočasná & "D", "Gama.lnk"), "C:\Program Files\Gama\gama.exe")
        Spustit()
        Dim tempDelayed As New workIni.IniReader(IO.Path.Combine(Složka, "tempDelayed.ini"))
        Assert.AreEqual("FA", tempDelayed.ReadString("Gama.lnk", "from", Nothing))
        Assert.AreEqual("C:\Program Files\Gama\gama.exe", tempDelayed.ReadString("Gama.lnk", "path", Nothing))
    End Sub

    <Test>
    Public Sub S1_WithNoEntryClosesByItselfWithNoError()
        Dim chyby As New List(Of Exception)
        Dim zachytit As Threading.ThreadExceptionEventHandler = Sub(s, e) chyby.Add(e.Exception)
        AddHandler Application.ThreadException, zachytit
        Try
            Spustit()
            Assert.IsTrue(Čekat(Function() starter.IsDisposed, 5))
        Finally
            RemoveHandler Application.ThreadException, zachytit
        End Try
        Assert.IsEmpty(chyby)
        StringAssert.DoesNotStartWith("Chyba", starter.lblChyba.Text)
    End Sub

    <Test>
    Public Sub S1_ClosesAt120Seconds()
        Položka("TestAlfa", 100)
        Spustit()
        starter.lblSekunda.Text = "118"
        Assert.IsTrue(Čekat(Function() starter.IsDisposed, 3))
    End Sub

    <Test>
    Public Sub S1_GraphicsEffectsOffSetsTheAnimationTimeTo1()
        Položka("TestAlfa", 100)
        IO.File.WriteAllLines(IO.Path.Combine(Složka, "set.ini"), {"[General]", "GrEff=False"})
        Spustit()
        For Each slider In {starter.gbSpouší, starter.gbPříští, starter.gbPříštíPlus, starter.gbPříštíPlus1, starter.gbPříštíPlus2,
                            starter.gbPříštíPlus3, starter.gbPříštíPlus4, starter.gbPříštíPlus5, starter.gbPříštíPlus6, starter.gbPříštíPlus7}
            Assert.AreEqual(1, slider.AnimationTime, slider.Name)
        Next
    End Sub

    <Test>
    Public Sub S2_StartsTheMainProgramOrShowsTheError()
        Položka("TestAlfa", 100)
        Spustit()
        starter.cmiSpustitHlavníProgram.PerformClick()
        ' The main program, once loaded, rebuilds tempDelayed.ini with "from" alone.
        Dim tempDelayed As New workIni.IniReader(IO.Path.Combine(Složka, "tempDelayed.ini"))
        Assert.IsTrue(Čekat(Function() tempDelayed.ReadString("TestAlfa", "from", Nothing) = "RC" AndAlso tempDelayed.ReadString("TestAlfa", "path", Nothing) Is Nothing, 15))
        HlavníProgramy().ForEach(Sub(p) p.Kill())
        Dim exe As String = IO.Path.Combine(Složka, "Gold! StartupControl.exe")
        IO.File.Move(exe, exe & ".pryč")
        Try
            Dim texty = Odpovědět(Sub() starter.cmiSpustitHlavníProgram.PerformClick(), "OK")
            StringAssert.StartsWith("Chyba: ", texty.Single())
        Finally
            IO.File.Move(exe & ".pryč", exe)
        End Try
    End Sub

    Private Shared Function HlavníProgramy() As List(Of Process)
        Return Process.GetProcesses().Where(Function(p) IO.File.Exists("/proc/" & p.Id & "/cmdline") AndAlso
                                                IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("Gold! StartupControl.exe")).ToList()
    End Function

    <Test>
    Public Sub S3_InterruptStopsLaunching()
        Dim alfa As String = Položka("TestAlfa", 1)
        Spustit()
        starter.cmiPřerušitSpouštění.PerformClick()
        Assert.AreEqual("Spouštění přerušeno uživatelem", starter.lblChyba.Text)
        Čekat(Function() False, 5)
        Assert.IsFalse(IO.File.Exists(alfa))
        Assert.IsFalse(starter.IsDisposed)
    End Sub

    <Test>
    Public Sub S4_CloseMenuClosesStarter()
        Položka("TestAlfa", 100)
        Spustit()
        starter.cmiUzavřítStarter.PerformClick()
        Assert.IsTrue(starter.IsDisposed)
    End Sub

    <Test>
    Public Sub S5_AClickOnTheMessageLineShowsIt()
        Položka("TestAlfa", 100)
        Spustit()
        starter.lblChyba.Text = "Chyba: něco"
        Assert.AreEqual({"Chyba: něco"}, Odpovědět(Sub() Klepnout(starter.lblChyba), "OK"))
    End Sub

    <Test>
    Public Sub S6_CancelAsksAndClosesOnYesOnly()
        Položka("TestAlfa", 100)
        Spustit()
        Assert.AreEqual({"Opravdu chcete zrušit spouštění?"}, Odpovědět(Sub() starter.ButtonSpecAny2.PerformClick(), "No"))
        Assert.IsFalse(starter.IsDisposed)
        Odpovědět(Sub() starter.ButtonSpecAny2.PerformClick(), "Yes")
        Assert.IsTrue(starter.IsDisposed)
    End Sub
End Class
