Imports System.IO
Imports Microsoft.Win32
Imports ComponentFactory.Krypton.Toolkit
Public Class Starter


    Private iniSaveD As New workIni.IniReader(My.Application.Info.DirectoryPath & "\SaveD.ini")
    Private ini As New workIni.IniReader(My.Application.Info.DirectoryPath & "\set.ini")
    Private ikona As Image
    Private lastStart As Integer = -1
    Private spuštěno(1) As Integer
    Private setGraphicsEffects As Boolean = True

    Private iniDelayed As New workIni.IniReader(My.Application.Info.DirectoryPath & "\tempDelayed.ini")






    Private Sub Starter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setGraphicsEffects = ini.ReadBoolean("General", "GrEff", True)
        If setGraphicsEffects = False Then
            gbSpouší.AnimationTime = 1
            gbPříští.AnimationTime = 1
            gbPříštíPlus.AnimationTime = 1
            gbPříštíPlus1.AnimationTime = 1
            gbPříštíPlus2.AnimationTime = 1
            gbPříštíPlus3.AnimationTime = 1
            gbPříštíPlus4.AnimationTime = 1
            gbPříštíPlus5.AnimationTime = 1
            gbPříštíPlus6.AnimationTime = 1
            gbPříštíPlus7.AnimationTime = 1
        End If
        Me.Location = New Point(My.Computer.Screen.WorkingArea.Width - Me.Width, My.Computer.Screen.WorkingArea.Height - Me.Height)
        Sestavení()
        lbDelay.Items.Clear()
        For i = 0 To iniDelayed.GetSectionNames.Count - 1
            lbDelay.Items.Add(iniDelayed.GetSectionNames.Item(i))
        Next

        For i = 0 To lbDelay.Items.Count - 1
            Dim delay As String = iniSaveD.ReadInteger(lbDelay.Items.Item(i), "Del", 0)
            If delay < 10 Then
                delay = "00" & delay
            ElseIf delay < 100 Then
                delay = "0" & delay
            End If
            ListBox1.Items.Add(delay & " " & lbDelay.Items.Item(i))
        Next
        If ListBox1.Items.Count = 0 OrElse ListBox1.Items(0) = "000 " Then
            Exit Sub
        End If
        Me.Opacity = 1
    End Sub


    Public Sub Sestavení()
        Try
            My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\tempDelayed.ini")
        Catch ex As Exception

        End Try

        Try
            lbDelay.Items.Clear()
            lbDelay.Items.AddRange(My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunD").GetValueNames())
            For i = 0 To lbDelay.Items.Count - 1
                iniDelayed.Write(lbDelay.Items(i), "from", "RA")
                Dim Path As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\RunD", lbDelay.Items(i), Nothing)
                Dim full_Path = Path

                If Path(0) = """" Then
                    Path = Path.Remove(0, 1)
                End If
                Dim točkaNalezena As Boolean = False
                Try
                    Dim y As Integer = 1
                    Do
                        If Path(y) = "." Then točkaNalezena = True
                        If točkaNalezena = True Then
                            If Path(y) = """" Or Path(y) = " " Or Path(y) = "-" Then
                                Path = Path.Remove(y, Path.Length - y)
                            End If
                        End If
                        y += 1
                    Loop
                Catch

                End Try
                iniDelayed.Write(lbDelay.Items(i), "path", Path)
                iniDelayed.Write(lbDelay.Items(i), "FullPath", full_Path)
            Next
        Catch ex As Exception

        End Try

        Try
            lbDelay.Items.Clear()
            lbDelay.Items.AddRange(My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunD").GetValueNames())
            For i = 0 To lbDelay.Items.Count - 1
                iniDelayed.Write(lbDelay.Items(i), "from", "RC")
                Dim Path As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\RunD", lbDelay.Items(i), Nothing)
                Dim full_Path = Path
                If Path(0) = """" Then
                    Path = Path.Remove(0, 1)
                End If
                Dim točkaNalezena As Boolean = False
                Try
                    Dim y As Integer = 1
                    Do
                        If Path(y) = "." Then točkaNalezena = True
                        If točkaNalezena = True Then
                            If Path(y) = """" Or Path(y) = " " Or Path(y) = "-" Then
                                Path = Path.Remove(y, Path.Length - y)
                            End If
                        End If
                        y += 1
                    Loop
                Catch

                End Try
                iniDelayed.Write(lbDelay.Items(i), "path", Path)
                iniDelayed.Write(lbDelay.Items(i), "FullPath", full_Path)
            Next
        Catch ex As Exception

        End Try

        Try
            Dim Path As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Common Startup", "nothing")
            Path = Path & "D"
            For i = 1 To My.Computer.FileSystem.GetFiles(Path).Count
                iniDelayed.Write(My.Computer.FileSystem.GetFileInfo((My.Computer.FileSystem.GetFiles(Path).Item(i - 1))).Name, "from", "FA")
                Dim jmnSouboru As String = My.Computer.FileSystem.GetFileInfo((My.Computer.FileSystem.GetFiles(Path).Item(i - 1))).Name
                Dim attr_path = ""
                Try
                    attr_path = getShorcutPath(Path & "\" & jmnSouboru)
                Catch ex As Exception

                End Try

                iniDelayed.Write(jmnSouboru, "path", attr_path)
                iniDelayed.Write(jmnSouboru, "from", "FA")
            Next
        Catch ex As Exception

        End Try


        Try
            Dim Path As String = Environment.GetFolderPath(Environment.SpecialFolder.Startup) + "D"
            For i = 1 To My.Computer.FileSystem.GetFiles(Path).Count

                Dim jmnSouboru As String =
                    My.Computer.FileSystem.GetFileInfo((My.Computer.FileSystem.GetFiles(Path).Item(i - 1))).Name
                iniDelayed.Write(My.Computer.FileSystem.GetFileInfo((My.Computer.FileSystem.GetFiles(Path).Item(i - 1))).Name, "from", "FC")
                Dim attr_path As String = ""
                Try
                    attr_path = getShorcutPath(Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "D\" & jmnSouboru)
                Catch ex As Exception

                End Try

                iniDelayed.Write(jmnSouboru, "path", attr_path)
                iniDelayed.Write(jmnSouboru, "from", "FC")
            Next
        Catch ex As Exception

        End Try

    End Sub

    Public Function getShorcutPath(ByVal path As String) As String
        Dim WshShell = CreateObject("WScript.Shell")
        Dim Link = WshShell.CreateShortcut(path)
        Return Link.TargetPath
    End Function


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lblSekunda.Text += 1
        If lblSekunda.Text = "120" Then Me.Close()
        If spuštěno(0) = ListBox1.Items.Count Then
            lblChyba.Text = "Zpráva: Spouštění hotovo"
            lblChyba.Visible = True
            If lblSekunda.Text = spuštěno(1) Then Me.Close()
        ElseIf ListBox1.Items(0) = "000 " Then
            lblChyba.Text = "Zpráva: Žádné položky ke spouštění"
            If lblSekunda.Text = 3 Then Me.Close()
        End If



        Dim seky As String = lblSekunda.Text
        If seky < 10 Then
            seky = "00" & seky
        ElseIf seky < 100 Then
            seky = "0" & seky
        End If
        For b = 0 To ListBox1.Items.Count - 1
            KryptonLabel1.Text = ListBox1.Items.Item(b).ToString.Substring(0, 3) & vbNewLine & seky
            If ListBox1.Items.Item(b).ToString.Substring(0, 3) = seky Then
                lastStart += 1
                Try
                    lblNázev.Text = ListBox1.Items(lastStart).ToString.Remove(0, 4)
                    'Zde se
                    'Načtou
                    'Informace o procesu
                    Dim vse(2) As String
                    vse(0) = iniSaveD.ReadString(ListBox1.Items(lastStart).ToString.Remove(0, 4), "FP", "")
                    lblCesta.Text = vse(0)
                    vse(2) = vse(0).Replace(iniSaveD.ReadString(ListBox1.Items(lastStart).ToString.Remove(0, 4), "CP", ""), """")
                    vse(2) = vse(2).ToString.Replace("""", "").Replace(" ", "")
                    Process.Start(iniSaveD.ReadString(ListBox1.Items(lastStart).ToString.Remove(0, 4), "CP", ""), vse(2))
                    spuštěno(0) += 1
                    spuštěno(1) = lblSekunda.Text + 7

                    Try
                        iconimage(iniSaveD.ReadString(ListBox1.Items(lastStart).ToString.Remove(0, 4), "CP", ""), 35, 35)
                        gbSpouší.Images.Add(ikona)
                    Catch ex As Exception
                        gbSpouší.Images.Add(My.Resources.point_header)
                    End Try
                    ZobrazeníIkon()

                Catch ex As Exception
                    lblChyba.Text = "Chyba: " & ex.Message
                    lblChyba.Visible = True

                End Try


            End If
        Next


    End Sub

    Public Sub ZobrazeníIkon()
        Try
            iconimage(iniSaveD.ReadString(ListBox1.Items(lastStart + 1).ToString.Remove(0, 4), "CP", ""), 20, 20)
            gbPříští.Images.Add(ikona)
        Catch ex As Exception
            gbPříští.Images.Add(My.Resources.point_header)
        End Try
        Try
            iconimage(iniSaveD.ReadString(ListBox1.Items(lastStart + 2).ToString.Remove(0, 4), "CP", ""), 20, 20)
            gbPříštíPlus.Images.Add(ikona)
        Catch ex As Exception
            gbPříštíPlus.Images.Add(My.Resources.point_header)
        End Try
        Try
            iconimage(iniSaveD.ReadString(ListBox1.Items(lastStart + 3).ToString.Remove(0, 4), "CP", ""), 20, 20)
            gbPříštíPlus1.Images.Add(ikona)
        Catch ex As Exception
            gbPříštíPlus1.Images.Add(My.Resources.point_header)
        End Try
        Try
            iconimage(iniSaveD.ReadString(ListBox1.Items(lastStart + 4).ToString.Remove(0, 4), "CP", ""), 20, 20)
            gbPříštíPlus2.Images.Add(ikona)
        Catch ex As Exception
            gbPříštíPlus2.Images.Add(My.Resources.point_header)
        End Try
        Try
            iconimage(iniSaveD.ReadString(ListBox1.Items(lastStart + 5).ToString.Remove(0, 4), "CP", ""), 20, 20)
            gbPříštíPlus3.Images.Add(ikona)
        Catch ex As Exception
            gbPříštíPlus3.Images.Add(My.Resources.point_header)
        End Try
        Try
            iconimage(iniSaveD.ReadString(ListBox1.Items(lastStart + 6).ToString.Remove(0, 4), "CP", ""), 20, 20)
            gbPříštíPlus4.Images.Add(ikona)
        Catch ex As Exception
            gbPříštíPlus4.Images.Add(My.Resources.point_header)
        End Try
        Try
            iconimage(iniSaveD.ReadString(ListBox1.Items(lastStart + 7).ToString.Remove(0, 4), "CP", ""), 20, 20)
            gbPříštíPlus5.Images.Add(ikona)
        Catch ex As Exception
            gbPříštíPlus5.Images.Add(My.Resources.point_header)
        End Try
        Try
            iconimage(iniSaveD.ReadString(ListBox1.Items(lastStart + 8).ToString.Remove(0, 4), "CP", ""), 20, 20)
            gbPříštíPlus6.Images.Add(ikona)
        Catch ex As Exception
            gbPříštíPlus6.Images.Add(My.Resources.point_header)
        End Try
        Try
            iconimage(iniSaveD.ReadString(ListBox1.Items(lastStart + 9).ToString.Remove(0, 4), "CP", ""), 20, 20)
            gbPříštíPlus7.Images.Add(ikona)
        Catch ex As Exception
            gbPříštíPlus7.Images.Add(My.Resources.point_header)
        End Try
        gbSpouší.SlideNext()
        gbPříští.SlideNext()
        gbPříštíPlus.SlideNext()
        gbPříštíPlus1.SlideNext()
        gbPříštíPlus2.SlideNext()
        gbPříštíPlus3.SlideNext()
        gbPříštíPlus4.SlideNext()
        gbPříštíPlus5.SlideNext()
        gbPříštíPlus6.SlideNext()
        gbPříštíPlus7.SlideNext()
    End Sub

    Public Function iconimage(ByVal path As String, ByVal width As Integer, ByVal height As Integer) As Image
        Try
            Dim fileIcon As System.Drawing.Icon = System.Drawing.Icon.ExtractAssociatedIcon(path)
            iconimage = New Bitmap(fileIcon.ToBitmap, width, height)

            ikona = iconimage

        Catch ex As Exception

        End Try
    End Function


    Private Sub ButtonSpecAny2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpecAny2.Click
        If KryptonMessageBox.Show("Opravdu chcete zrušit spouštění?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub lblChyba_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblChyba.Click
        KryptonMessageBox.Show(lblChyba.Text, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub cmiUzavřítStarter_Click(sender As System.Object, e As System.EventArgs) Handles cmiUzavřítStarter.Click
        Me.Close()
    End Sub

    Private Sub cmiPřerušitSpouštění_Click(sender As System.Object, e As System.EventArgs) Handles cmiPřerušitSpouštění.Click
        Timer1.Enabled = False
        lblChyba.Text = "Spouštění přerušeno uživatelem"
    End Sub

    Private Sub cmiSpustitHlavníProgram_Click(sender As System.Object, e As System.EventArgs) Handles cmiSpustitHlavníProgram.Click
        Try
            Process.Start(IO.Path.Combine(My.Application.Info.DirectoryPath, "Gold! StartupControl.exe"))
        Catch ex As Exception
            KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub Starter_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        ZobrazeníIkon()
    End Sub
End Class
