Public Class Form1Tests
    Private Const Run As String = "Software\Microsoft\Windows\CurrentVersion\Run"
    Private ReadOnly dočasná As String = IO.Path.Combine(IO.Path.GetTempPath(), "Form1Tests")
    Private form As Form1
    Private commonStartup As Object

    <SetUp>
    Public Sub Založit()
        commonStartup = PrázdnáCommonStartup(dočasná)
        Registr(Microsoft.Win32.Registry.CurrentUser, Run, "TestRC", "C:\rc.exe")
    End Sub

    <TearDown>
    Public Sub Uklidit()
        If form IsNot Nothing Then form.Dispose()
        Registr(Microsoft.Win32.Registry.CurrentUser, Run, "TestRC", Nothing)
        Registr(Microsoft.Win32.Registry.LocalMachine, Run & "-", "TestRA", Nothing)
        Registr(Microsoft.Win32.Registry.CurrentUser, Run & "D", "TestRCD", Nothing)
        NastavitCommonStartup(commonStartup)
    End Sub

    Private Sub Otevřít(ByVal aktivováno As SByte)
        form = New Form1
        form.aktivováno = aktivováno
        form.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>Chooses the entry in the list and presses remove, answering the boxes that come.</summary>
    Private Function Odstranit(ByVal seznam As ListBox, ByVal název As String, ParamArray ByVal odpovědi As String()) As List(Of String)
        seznam.SelectedItem = název
        Return Odpovědět(Sub() form.KryptonButton85.PerformClick(), odpovědi)
    End Function

    Private Shared Function Hodnota(ByVal kořen As Microsoft.Win32.RegistryKey, ByVal klíč As String, ByVal název As String) As Object
        Return kořen.OpenSubKey(klíč).GetValue(název)
    End Function

    <Test>
    Public Sub M1_RemovesTheChosenEntryOnYesAndRebuildsTheLists()
        Otevřít(1)
        CollectionAssert.Contains(form.lbAllowed.Items, "TestRC")
        Assert.AreEqual({"Opravdu odstranit zvolenou položku?"}, Odstranit(form.lbAllowed, "TestRC", "Yes"))
        Assert.IsNull(Hodnota(Microsoft.Win32.Registry.CurrentUser, Run, "TestRC"))
        CollectionAssert.DoesNotContain(form.lbAllowed.Items, "TestRC")
    End Sub

    <Test>
    Public Sub M1_ListsAndRemovesEachOrigin()
        Registr(Microsoft.Win32.Registry.LocalMachine, Run & "-", "TestRA", "C:\ra.exe")
        Registr(Microsoft.Win32.Registry.CurrentUser, Run & "D", "TestRCD", "C:\rcd.exe")
        IO.File.WriteAllText(IO.Path.Combine(dočasná, "TestFA.lnk"), "")
        IO.File.WriteAllText(IO.Path.Combine(dočasná & "D", "TestFAD.lnk"), "")
        Otevřít(1)
        For Each případ In {Tuple.Create(form.lbBlocked, "TestRA", "tempBlocked.ini", "RA"), Tuple.Create(form.lbDelayed, "TestRCD", "tempDelayed.ini", "RC"),
                            Tuple.Create(form.lbAllowed, "TestFA.lnk", "tempItems.ini", "FA"), Tuple.Create(form.lbDelayed, "TestFAD.lnk", "tempDelayed.ini", "FA")}
            CollectionAssert.Contains(případ.Item1.Items, případ.Item2)
            Assert.AreEqual(případ.Item4, New workIni.IniReader(IO.Path.Combine(Složka, případ.Item3)).ReadString(případ.Item2, "from", Nothing))
            Assert.AreEqual(1, Odstranit(případ.Item1, případ.Item2, "Yes").Count, případ.Item2)
            Assert.AreEqual(případ.Item1.Tag, form.lblZdrojPoložky.Text)
            CollectionAssert.DoesNotContain(případ.Item1.Items, případ.Item2)
        Next
        Assert.IsNull(Hodnota(Microsoft.Win32.Registry.LocalMachine, Run & "-", "TestRA"))
        Assert.IsNull(Hodnota(Microsoft.Win32.Registry.CurrentUser, Run & "D", "TestRCD"))
        Assert.IsEmpty(IO.Directory.GetFiles(dočasná))
        Assert.IsEmpty(IO.Directory.GetFiles(dočasná & "D"))
    End Sub

    <Test>
    Public Sub M1_NoAnswerChangesNothing()
        Otevřít(1)
        Assert.AreEqual(1, Odstranit(form.lbAllowed, "TestRC", "No").Count)
        Assert.AreEqual("C:\rc.exe", Hodnota(Microsoft.Win32.Registry.CurrentUser, Run, "TestRC"))
        CollectionAssert.Contains(form.lbAllowed.Items, "TestRC")
    End Sub

    <Test>
    Public Sub M1_NotActivatedOnlyShowsTheState()
        Otevřít(0)
        Assert.AreEqual({"Program není aktivován."}, Odstranit(form.lbAllowed, "TestRC", "OK"))
        Assert.AreEqual("C:\rc.exe", Hodnota(Microsoft.Win32.Registry.CurrentUser, Run, "TestRC"))
    End Sub

    <Test>
    Public Sub M1_AMissingValueShowsItsErrorAndTheListIsRebuilt()
        Otevřít(1)
        Registr(Microsoft.Win32.Registry.CurrentUser, Run, "TestRC", Nothing)
        Dim texty = Odstranit(form.lbAllowed, "TestRC", "Yes", "OK")
        Assert.AreEqual(2, texty.Count)
        StringAssert.StartsWith("Chyba: ", texty(1))
        CollectionAssert.DoesNotContain(form.lbAllowed.Items, "TestRC")
    End Sub
End Class
