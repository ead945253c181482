' Lists Windows startup entries in three lists (allowed, blocked, delayed) and lets the user
' remove the selected one. Load calls LoadAll, which has NačístSeznam fill each list from the
' registry Run keys and the Startup folders. It also writes a temporary INI file per list that
' records each entry's origin code. Selecting an item copies the list's Tag and the item's name
' into two labels. The remove button reads those labels, looks up the origin in the matching INI
' reader, deletes the registry value or sends the file to the Recycle Bin, and then calls LoadAll
' to rebuild everything.
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports System

Partial Public Class Form1
    Inherits KryptonForm

    ''' <summary>
    ''' Gates removal: while it is 0 the remove button only shows the not-activated message; any
    ''' other value lets removal proceed.
    ''' </summary>
    Public aktivováno As SByte
    ''' <summary>
    ''' Rebuilt on every LoadAll, so the origins they hold match what the lists currently show; the
    ''' remove handler relies on them having been created by Form_Load first.
    ''' </summary>
    Dim iniItems, iniBlocked, iniDelayed As Gold_StartupControl.workIni.IniReader

    ''' <summary>
    ''' These two labels are the only link between a list selection and the remove handler; the Tag
    ''' copied here must be exactly "Blocked", "Allowed" or "Delayed" for the Select Case below to
    ''' match.
    ''' </summary>
    Friend WithEvents lblZdrojPoložky As KryptonLabel
    Friend WithEvents lblNázev As KryptonLabel

    '==========================================================================================================================
    'subroutines
    '==========================================================================================================================
    Private Sub KryptonButton85_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton85.Click
        ' The colon-joined single-line If shows the message and leaves before the confirmation
        ' dialog is ever shown.
        If aktivováno = 0 Then : NeaktivovánoZobrazitStav() : Exit Sub : End If
        ' The Yes branch is empty on purpose: any answer other than Yes leaves the handler without
        ' deleting or reloading.
        If KryptonMessageBox.Show("Opravdu odstranit zvolenou položku?", Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
        Else
            Exit Sub
        End If
        'Odstranit ze spuštění
        'Odstranit záznam z Registr
        Select Case lblZdrojPoložky.Text()
            ' Blocked entries live under keys and folders with the suffix "-", matching the
            ' přípona LoadAll passes for this list; e.g. HKCU entry "Foo" is removed from
            ' ...\CurrentVersion\Run-.
            Case "Blocked"
                Dim output As Boolean = True
                ' The origin code decides where to delete; a value other than RA, RC, FA or FC
                ' matches no Case, so nothing is deleted but the lists are still reloaded.
                Dim odkud As String = iniBlocked.ReadString(lblNázev.Text, "from", Nothing)
                Select Case odkud
                    Case "RA"
                        Try
                            ' Opened writable so DeleteValue is allowed; a missing key or value,
                            ' or lack of rights on HKLM, throws and ends up in the error message
                            ' below.
                            Using klíč = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run-", True)
                                klíč.DeleteValue(lblNázev.Text)
                            End Using
                        Catch ex As Exception
                            output = False
                            KryptonMessageBox.Show("Chyba: " & ex.Message(), Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    Case "RC"
                        Try
                            Using klíč = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run-", True)
                                klíč.DeleteValue(lblNázev.Text)
                            End Using
                        Catch ex As Exception
                            output = False
                            KryptonMessageBox.Show("Chyba: " & ex.Message(), Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    Case "FA"
                        'LM - Spuštění
                        Dim location As String
                        ' Reads the all-users Startup path from Shell Folders; if the value is
                        ' absent the literal default "nothing" becomes the base of the path.
                        location = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Common Startup", "nothing"))
                        Try
                            ' The file list is discarded; the call only probes that the folder can
                            ' be read, and a failure clears output while the delete is still
                            ' attempted.
                            My.Computer.FileSystem.GetFiles(location)
                        Catch ex As Exception
                            output = False
                        End Try
                        Try
                            ' The path rebuilds the folder NačístSeznam scanned: e.g. Common
                            ' Startup "...\Startup" plus "-\" plus "App.lnk" gives
                            ' "...\Startup-\App.lnk"; the file goes to the Recycle Bin, and only
                            ' error dialogs from the shell appear.
                            My.Computer.FileSystem.DeleteFile(location & "-\" & lblNázev.Text, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                        Catch ex As Exception
                            output = False
                            KryptonMessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    Case "FC"
                        ' FC uses the current user's Startup folder rather than the all-users one.
                        Dim location As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Startup)
                        Try
                            My.Computer.FileSystem.GetFiles(location)
                        Catch ex As Exception
                        End Try
                        Try
                            My.Computer.FileSystem.DeleteFile(location & "-\" & lblNázev.Text, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                        Catch ex As Exception
                            KryptonMessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                End Select
            ' Allowed entries use the plain Run keys and the unsuffixed Startup folders, matching
            ' the empty přípona in LoadAll.
            Case "Allowed"
                Dim output As Boolean = True
                Dim odkud As String = iniItems.ReadString(lblNázev.Text, "from", Nothing)
                Select Case odkud
                    Case "RA"
                        Try
                            Using klíč = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
                                klíč.DeleteValue(lblNázev.Text)
                            End Using
                        Catch ex As Exception
                            output = False
                            KryptonMessageBox.Show("Chyba: " & ex.Message(), Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    Case "RC"
                        Try
                            Using klíč = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
                                klíč.DeleteValue(lblNázev.Text)
                            End Using
                        Catch ex As Exception
                            output = False
                            KryptonMessageBox.Show("Chyba: " & ex.Message(), Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    Case "FA"
                        'LM - Spuštění
                        Dim location As String
                        location = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Common Startup", "nothing"))
                        Try
                            My.Computer.FileSystem.GetFiles(location)
                        Catch ex As Exception
                            output = False
                        End Try
                        Try
                            ' No suffix here: "...\Startup" plus "\" plus the file name.
                            My.Computer.FileSystem.DeleteFile(location & "\" & lblNázev.Text, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                        Catch ex As Exception
                            output = False
                            KryptonMessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    Case "FC"
                        Dim location As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Startup)
                        Try
                            My.Computer.FileSystem.GetFiles(location)
                        Catch ex As Exception

                        End Try
                        Try
                            My.Computer.FileSystem.DeleteFile(location & "\" & lblNázev.Text, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                        Catch ex As Exception
                            KryptonMessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                End Select
            ' Delayed entries use the suffix "D": the RunD keys and the "StartupD" folders.
            Case "Delayed"
                Dim output As Boolean = True
                Dim odkud As String = iniDelayed.ReadString(lblNázev.Text, "from", Nothing)
                Select Case odkud
                    Case "RA"
                        Try
                            Using klíč = My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunD", True)
                                klíč.DeleteValue(lblNázev.Text)
                            End Using
                        Catch ex As Exception
                            output = False
                            KryptonMessageBox.Show("Chyba: " & ex.Message(), Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    Case "RC"
                        Try
                            Using klíč = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunD", True)
                                klíč.DeleteValue(lblNázev.Text)
                            End Using
                        Catch ex As Exception
                            output = False
                            KryptonMessageBox.Show("Chyba: " & ex.Message(), Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    Case "FA"
                        'LM - Spuštění
                        Dim location As String
                        location = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Common Startup", "nothing"))
                        Try
                            My.Computer.FileSystem.GetFiles(location)
                        Catch ex As Exception
                            output = False
                        End Try
                        Try
                            ' E.g. "...\Startup" plus "D\" plus "App.lnk" gives
                            ' "...\StartupD\App.lnk", the folder scanned for the delayed list.
                            My.Computer.FileSystem.DeleteFile(location & "D\" & lblNázev.Text, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                        Catch ex As Exception
                            output = False
                            KryptonMessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    Case "FC"
                        Dim location As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Startup)
                        Try
                            My.Computer.FileSystem.GetFiles(location)
                        Catch ex As Exception

                        End Try
                        Try
                            My.Computer.FileSystem.DeleteFile(location & "D\" & lblNázev.Text, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                        Catch ex As Exception
                            KryptonMessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                End Select
        End Select
        ' Reloads after every branch, including failed deletes, so the lists and INI files reflect
        ' what is actually left.
        LoadAll()
    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Building the lists here also creates the three INI readers that the remove handler
        ' reads.
        LoadAll()
    End Sub

    ' Choosing an entry in one of the lists names its list and the entry for the remove button.
    Private Sub Seznam_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lbAllowed.SelectedIndexChanged, lbBlocked.SelectedIndexChanged, lbDelayed.SelectedIndexChanged
        ' sender is an Object, so SelectedItem and Tag are resolved late at run time; the guard
        ' skips events raised while a list has no selection, for example after its items are
        ' cleared.
        If sender.SelectedItem Is Nothing Then Exit Sub
        lblZdrojPoložky.Text = sender.Tag
        lblNázev.Text = sender.SelectedItem
    End Sub

    ' Rebuilds the three lists and their INI files from the registry and the Startup folders.
    Public Sub LoadAll()
        ' The three calls are independent; each replaces its field with a reader over a freshly
        ' written file.
        iniItems = NačístSeznam(lbAllowed, "tempItems.ini", "")
        iniBlocked = NačístSeznam(lbBlocked, "tempBlocked.ini", "-")
        iniDelayed = NačístSeznam(lbDelayed, "tempDelayed.ini", "D")
    End Sub

    ' Fills one list with the values under the Run key + přípona of HKLM (RA) and HKCU (RC) and the
    ' files in the all-users (FA) and the user's (FC) Startup folder + přípona, and writes each
    ' entry's origin as "from" into a new INI file.
    Private Function NačístSeznam(seznam As ListBox, soubor As String, přípona As String) As Gold_StartupControl.workIni.IniReader
        ' The INI file sits next to the executable and is deleted first so names from an earlier
        ' load cannot linger; a failed delete, such as a missing file, is ignored.
        Dim cesta As String = My.Application.Info.DirectoryPath & "\" & soubor
        Try
            My.Computer.FileSystem.DeleteFile(cesta)
        Catch ex As Exception
        End Try
        Dim ini As New Gold_StartupControl.workIni.IniReader(cesta)
        seznam.Items.Clear()
        ' Order matters for duplicates: a name found under several origins keeps the origin
        ' written last, e.g. "X" in both the HKLM Run key and the user's Startup folder is
        ' recorded as FC, so removal targets only the file.
        For Each odkud In {"RA", "RC", "FA", "FC"}
            Try
                Dim názvy As String()
                If odkud.StartsWith("R") Then
                    ' A missing key makes OpenSubKey return Nothing, and GetValueNames then
                    ' throws; the Try around each origin means that origin just contributes no
                    ' names.
                    názvy = If(odkud = "RA", My.Computer.Registry.LocalMachine, My.Computer.Registry.CurrentUser).OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run" & přípona).GetValueNames()
                Else
                    ' The If mixes Object and String, so the folder is an Object that is
                    ' concatenated with přípona to pick the suffixed folder, e.g. "...\Startup"
                    ' plus "D".
                    Dim složka As String = If(odkud = "FA", My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Common Startup", "nothing"), Environment.GetFolderPath(Environment.SpecialFolder.Startup))
                    ' Only bare file names are kept; the remove handler reconstructs the full path
                    ' from the origin code and the list's suffix.
                    názvy = Array.ConvertAll(IO.Directory.GetFiles(složka & přípona), AddressOf IO.Path.GetFileName)
                End If
                For Each název In názvy
                    ' A name found under several origins is listed once per origin, but the INI
                    ' keeps a single "from" value for it.
                    seznam.Items.Add(název)
                    ini.Write(název, "from", odkud)
                Next
            Catch ex As Exception
            End Try
        Next
        ' The caller stores this reader in the field for the list; it is the lookup the remove
        ' handler uses for names in that list.
        Return ini
    End Function

    ' Shows that the program is not activated.
    Private Sub NeaktivovánoZobrazitStav()
        KryptonMessageBox.Show("Program není aktivován.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    '==========================================================================================================================
    'defs
    '==========================================================================================================================
    Private Sub XtraTabControl1_Click(sender As System.Object, e As System.EventArgs)
    End Sub
End Class
