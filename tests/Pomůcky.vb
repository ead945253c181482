''' <summary>What the tests need to drive the forms as a user does, and to set up the registry and files.</summary>
Module Pomůcky
    Public ReadOnly Složka As String = IO.Path.GetDirectoryName(GetType(Starter).Assembly.Location)

    ''' <summary>Sets a registry value, or removes it where hodnota is Nothing, and saves the key at once,
    ''' so that a program started now sees it.</summary>
    Public Sub Registr(ByVal kořen As Microsoft.Win32.RegistryKey, ByVal klíč As String, ByVal název As String, ByVal hodnota As Object)
        Using otevřený = kořen.CreateSubKey(klíč)
            If hodnota Is Nothing Then otevřený.DeleteValue(název, False) Else otevřený.SetValue(název, hodnota)
        End Using
    End Sub

    ''' <summary>Makes the folder and its twin with "D" new and empty and points the all-users Startup
    ''' folder at it; gives the value that this had.</summary>
    Public Function PrázdnáCommonStartup(ByVal dočasná As String) As Object
        For Each přípona In {"", "D"}
            If IO.Directory.Exists(dočasná & přípona) Then IO.Directory.Delete(dočasná & přípona, True)
            IO.Directory.CreateDirectory(dočasná & přípona)
        Next
        Return NastavitCommonStartup(dočasná)
    End Function

    ''' <summary>Points the all-users Startup folder (Shell Folders "Common Startup") at the folder given,
    ''' or removes the value where it is Nothing; gives the value it had.</summary>
    Public Function NastavitCommonStartup(ByVal složka As Object) As Object
        Const ShellFolders As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders"
        NastavitCommonStartup = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(ShellFolders).GetValue("Common Startup")
        Registr(Microsoft.Win32.Registry.LocalMachine, ShellFolders, "Common Startup", složka)
    End Function

    ''' <summary>Runs the message loop until the condition holds or the seconds pass.</summary>
    Public Function Čekat(ByVal podmínka As Func(Of Boolean), ByVal sekundy As Double) As Boolean
        Dim konec As Date = Date.Now.AddSeconds(sekundy)
        While Not podmínka() AndAlso Date.Now < konec
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return podmínka()
    End Function

    ''' <summary>Runs the action and answers the message boxes it shows, in turn, with the buttons named;
    ''' returns their texts.</summary>
    Public Function Odpovědět(ByVal akce As Action, ParamArray ByVal odpovědi As String()) As List(Of String)
        Dim texty As New List(Of String)
        Dim zodpovězené As New List(Of Form)
        Dim časovač As New Timer With {.Interval = 100}
        AddHandler časovač.Tick, Sub()
                                     For Each box As Form In Application.OpenForms
                                         If box.GetType().Name <> "MessageBoxForm" OrElse zodpovězené.Contains(box) Then Continue For
                                         zodpovězené.Add(box)
                                         texty.Add(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                         Dim tlačítko = box.Controls.OfType(Of Button).FirstOrDefault(Function(b) texty.Count <= odpovědi.Length AndAlso b.Text = odpovědi(texty.Count - 1))
                                         If tlačítko Is Nothing Then box.Close() Else tlačítko.PerformClick()
                                         Exit For
                                     Next
                                 End Sub
        časovač.Start()
        Try
            akce()
        Finally
            časovač.Dispose()
        End Try
        Return texty
    End Function

    ''' <summary>Clicks a control that has no PerformClick, as the mouse does.</summary>
    Public Sub Klepnout(ByVal ovládací As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ovládací, {EventArgs.Empty})
    End Sub

    ''' <summary>Writes a Windows shortcut (.lnk) whose LinkInfo holds the target as its local base path.</summary>
    Public Sub ZapsatZástupce(ByVal cesta As String, ByVal cíl As String)
        Dim data As New List(Of Byte)(BitConverter.GetBytes(&H4C))
        data.AddRange(New Guid("00021401-0000-0000-C000-000000000046").ToByteArray())
        data.AddRange(BitConverter.GetBytes(2))
        data.AddRange(New Byte(&H4C - 25) {})
        Dim cílBajty As Byte() = Text.Encoding.Default.GetBytes(cíl)
        For Each číslo In {&H1C + 17 + cílBajty.Length + 2, &H1C, 1, &H1C, &H1C + 17, 0, &H1C + 17 + cílBajty.Length + 1, 17, 3, 0, &H10}
            data.AddRange(BitConverter.GetBytes(číslo))
        Next
        data.Add(0)
        data.AddRange(cílBajty)
        data.AddRange({CByte(0), CByte(0)})
        IO.File.WriteAllBytes(cesta, data.ToArray())
    End Sub
End Module
