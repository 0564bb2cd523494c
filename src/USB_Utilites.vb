' A Windows Forms window that runs from the root of a removable drive and works on that drive. It
' shows the drive's label, size and usage, renames it, creates or removes an autorun.inf
' protection folder, deletes three known folders, clears hidden flags, and copies the drive's
' files to and from a backup folder. Every operation finds the drive through
' Application.StartupPath, and the Load handler only lets the form open when that path is a
' three-character root such as E:\. Backup and restore share archivos.ini, a list of
' drive-relative paths that hacer_backup writes and restaurar_backup replays, and both refuse to
' run while the autorun.inf folder exists. All work runs on the UI thread, and long loops call
' DoEvents so the progress controls repaint.
Imports System.IO
Imports System.IO.File

Public Class USB_Utilites
    ''' <summary>
    ''' Divides by 1048576 (2^20) and returns the result as text. Callers pass it to Int or to
    ''' arithmetic, and VB's implicit conversion turns it back into a number there. For example,
    ''' 2147483648 bytes gives "2048".
    ''' </summary>
    Private Function ConvertBytesToMB(ByVal bytes As Long) As String
        Return (bytes / 1048576).ToString
    End Function
    Sub informacion_banner()
        Try
            ' Every drive is checked, but only the one whose root text equals StartupPath (for
            ' example "E:\") fills the labels. If no drive matches, the labels keep their old
            ' text.
            For Each drive As DriveInfo In DriveInfo.GetDrives
                If drive.RootDirectory.ToString = Application.StartupPath Then
                    Unidad.Text = "Unidad: " & drive.Name
                    Nombre.Text = "Nombre: " & drive.VolumeLabel
                    ' Int truncates toward a whole number: 16,000,000,000 bytes is 15258.789… MB,
                    ' which is shown as 15258 Mb.
                    Espacio_total.Text = "Espacio total: " & (Int(ConvertBytesToMB(drive.TotalSize))).ToString & " Mb"
                    ' Used space is total MB minus free MB, computed before truncation. For
                    ' example, 4096 − 1024 gives 3072 Mb.
                    Espacio_usado.Text = "Espacio usado: " & (Int(ConvertBytesToMB(drive.TotalSize) - ConvertBytesToMB(drive.TotalFreeSpace))).ToString & " Mb"
                    Espacio_libre.Text = "Espacio libre: " & (Int(ConvertBytesToMB(drive.TotalFreeSpace))).ToString & " Mb"
                    Formato.Text = "Formato: " & drive.DriveFormat
                    ' Despite the control's name, the bar receives the percentage used (0–100):
                    ' 4096 MB total and 1024 MB free give (3072 × 100) / 4096 = 75. The Double is
                    ' rounded when it is stored into the Integer Value, whereas the label below
                    ' truncates it with Int.
                    Espacio_libre_barra.Value = ((ConvertBytesToMB(drive.TotalSize) - ConvertBytesToMB(drive.TotalFreeSpace)) * 100) / (ConvertBytesToMB(drive.TotalSize))
                    Nombre_del_USB.Text = drive.VolumeLabel
                    Porcentaje_usado.Text = "Porcentaje usado: " & Int(((ConvertBytesToMB(drive.TotalSize) - ConvertBytesToMB(drive.TotalFreeSpace)) * 100) / (ConvertBytesToMB(drive.TotalSize))).ToString & " %"
                End If
            Next
        Catch ex As Exception
            ' Every handler in this form reports errors the same way: the form stays disabled
            ' while the error box is open and is re-enabled once the box is dismissed.
            Me.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.Enabled = True
        End Try
    End Sub
    Sub parchar_code()
        Try
            ' Answering No leaves the drive untouched and shows nothing more.
            Dim pres As MsgBoxResult = MsgBox("¿Desea continuar con el parcheo?", MsgBoxStyle.YesNo, "Parchar")
            If pres = MsgBoxResult.Yes Then
                ' A file and a folder cannot share the name autorun.inf, so any plain file must be
                ' removed before the folder is created below. Its attributes are cleared first so
                ' that a read-only or hidden file can still be deleted.
                If My.Computer.FileSystem.FileExists(Application.StartupPath & "\autorun.inf") Then
                    SetAttributes(Application.StartupPath & "\autorun.inf", FileAttributes.Normal)
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\autorun.inf")
                End If
                If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\autorun.inf") Then
                    SetAttributes(Application.StartupPath & "\autorun.inf", FileAttributes.Normal)
                    ' A folder left by an earlier patch holds the reserved-name folders, which only
                    ' the \\.\ form removes; Shell waits for each RD before the tree is deleted.
                    Shell("cmd /c RD \\.\" & Application.StartupPath & "\autorun.inf\nul", vbHide, True)
                    Shell("cmd /c RD \\.\" & Application.StartupPath & "\autorun.inf\aux", vbHide, True)
                    Shell("cmd /c RD \\.\" & Application.StartupPath & "\autorun.inf\com1", vbHide, True)
                    Shell("cmd /c RD \\.\" & Application.StartupPath & "\autorun.inf\prn", vbHide, True)
                    My.Computer.FileSystem.DeleteDirectory(Application.StartupPath & "\autorun.inf", FileIO.DeleteDirectoryOption.DeleteAllContents)
                End If
                ' The folder is recreated from scratch. The four MD calls then add subfolders with
                ' reserved device names through the \\.\ prefix; Shell starts each of them hidden
                ' without waiting for it to finish.
                My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\autorun.inf")
                Shell("cmd /c MD \\.\" & Application.StartupPath & "\autorun.inf\nul", vbHide)
                Shell("cmd /c MD \\.\" & Application.StartupPath & "\autorun.inf\aux", vbHide)
                Shell("cmd /c MD \\.\" & Application.StartupPath & "\autorun.inf\com1", vbHide)
                Shell("cmd /c MD \\.\" & Application.StartupPath & "\autorun.inf\prn", vbHide)
                My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\autorun.inf\leeme.txt", "Esta carpeta ah sido creada para proteger su USB", True)
                MsgBox("Su USB ahora esta parchado", MsgBoxStyle.Information, "Exito")
            End If
        Catch ex As Exception
            Me.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.Enabled = True
        End Try

    End Sub

    Sub desparchar_code()
        Try
            ' Answering Yes always shows the success message, even when no autorun.inf folder was
            ' present.
            Dim pres As MsgBoxResult = MsgBox("¿Desea quitar el parche?", MsgBoxStyle.YesNo, "Parchar")
            If pres = MsgBoxResult.Yes Then
                If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\autorun.inf") Then
                    ' Folders with reserved names can only be removed through the same \\.\ form,
                    ' and only once they are gone can DeleteDirectory clear the rest of the tree, so
                    ' Shell waits for each RD.
                    Shell("cmd /c RD \\.\" & Application.StartupPath & "\autorun.inf\nul", vbHide, True)
                    Shell("cmd /c RD \\.\" & Application.StartupPath & "\autorun.inf\aux", vbHide, True)
                    Shell("cmd /c RD \\.\" & Application.StartupPath & "\autorun.inf\com1", vbHide, True)
                    Shell("cmd /c RD \\.\" & Application.StartupPath & "\autorun.inf\prn", vbHide, True)
                    ' The folder's own flags are cleared before the delete, matching how the patch
                    ' path handles the folder.
                    SetAttributes(Application.StartupPath & "\autorun.inf", FileAttributes.Normal)
                    My.Computer.FileSystem.DeleteDirectory(Application.StartupPath & "\autorun.inf", FileIO.DeleteDirectoryOption.DeleteAllContents)
                End If
                MsgBox("Su USB ahora esta desparchado", MsgBoxStyle.Information, "Exito")
            End If
        Catch ex As Exception
            Me.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.Enabled = True
        End Try
    End Sub

    Sub cambiar_nombre()
        Try
            For Each drive As DriveInfo In DriveInfo.GetDrives
                If drive.RootDirectory.ToString = Application.StartupPath Then
                    ' Assigning VolumeLabel renames the volume on disk. If that throws, the catch
                    ' block runs and the "Nombre:" label keeps the old name.
                    drive.VolumeLabel = Nombre_del_USB.Text
                    Nombre.Text = "Nombre: " & drive.VolumeLabel
                    MsgBox("Nombre modificado con exito", MsgBoxStyle.Information, "Exito")
                End If
            Next
        Catch ex As Exception
            Me.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.Enabled = True
        End Try
    End Sub

    Sub desinfectar_code()
        Try
            Registro.Items.Clear()
            ' Each of the three folders is handled the same way. Flags are cleared on every file
            ' and subfolder recursively, and then on the folder itself, so that read-only entries
            ' do not stop DeleteDirectory. Each folder found adds one line to the log.
            If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "/Recycler") Then
                Registro.Items.Add("Virus encontrado (Recycler)")
                For Each acceso_denegado As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & "/Recycler", FileIO.SearchOption.SearchAllSubDirectories)
                    SetAttributes(acceso_denegado, FileAttributes.Normal)
                Next
                For Each acceso_denegado As String In My.Computer.FileSystem.GetDirectories(Application.StartupPath & "/Recycler", FileIO.SearchOption.SearchAllSubDirectories)
                    SetAttributes(acceso_denegado, FileAttributes.Normal)
                Next
                SetAttributes(Application.StartupPath & "/Recycler", FileAttributes.Normal)
                My.Computer.FileSystem.DeleteDirectory(Application.StartupPath & "/Recycler", FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If
            If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "/Msocache") Then
                Registro.Items.Add("Virus encontrado (Msocache)")
                For Each acceso_denegado As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & "/Msocache", FileIO.SearchOption.SearchAllSubDirectories)
                    SetAttributes(acceso_denegado, FileAttributes.Normal)
                Next
                For Each acceso_denegado As String In My.Computer.FileSystem.GetDirectories(Application.StartupPath & "/Msocache", FileIO.SearchOption.SearchAllSubDirectories)
                    SetAttributes(acceso_denegado, FileAttributes.Normal)
                Next
                SetAttributes(Application.StartupPath & "/Msocache", FileAttributes.Normal)
                My.Computer.FileSystem.DeleteDirectory(Application.StartupPath & "/Msocache", FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If
            If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "/Recycled") Then
                Registro.Items.Add("Virus encontrado (Recycled)")
                For Each acceso_denegado As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & "/Recycled", FileIO.SearchOption.SearchAllSubDirectories)
                    SetAttributes(acceso_denegado, FileAttributes.Normal)
                Next
                For Each acceso_denegado As String In My.Computer.FileSystem.GetDirectories(Application.StartupPath & "/Recycled", FileIO.SearchOption.SearchAllSubDirectories)
                    SetAttributes(acceso_denegado, FileAttributes.Normal)
                Next
                SetAttributes(Application.StartupPath & "/Recycled", FileAttributes.Normal)
                My.Computer.FileSystem.DeleteDirectory(Application.StartupPath & "/Recycled", FileIO.DeleteDirectoryOption.DeleteAllContents)
            End If
            ' The list is emptied at the start, since a scan that failed left its entries. It is
            ' cleared again after the message box, so the log is visible while that box is open.
            If Registro.Items.Count = 0 Then
                Registro.Items.Add("No se encontraron virus")
            End If
            MsgBox("Escaneo completo", MsgBoxStyle.Information, "Exito")
            Registro.Items.Clear()
        Catch ex As Exception
            Me.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' The three options are tested one after another, so each checked one runs. Setting
    ''' FileAttributes.Normal removes the hidden, system and read-only flags.
    ''' </summary>
    Sub desocultar_code()
        Try
            If Raiz.Checked = True Then
                ' Only entries directly in the drive root are changed; their contents keep their
                ' flags.
                For Each acceso_denegado As String In My.Computer.FileSystem.GetFiles(Application.StartupPath, FileIO.SearchOption.SearchTopLevelOnly)
                    SetAttributes(acceso_denegado, FileAttributes.Normal)
                Next
                For Each acceso_denegado As String In My.Computer.FileSystem.GetDirectories(Application.StartupPath, FileIO.SearchOption.SearchTopLevelOnly)
                    SetAttributes(acceso_denegado, FileAttributes.Normal)
                Next
                MsgBox("Las carpetas y archivos ahora son visibles", MsgBoxStyle.Information, "Exito")
            End If
            If subcarpetas.Checked = True Then
                ' The recursive walk is refused while the patch folder exists, because the walk
                ' would descend into it.
                If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\autorun.inf") Then
                    MsgBox("Debe desparchar su USB para realizar esta acción", MsgBoxStyle.Exclamation, "Advertencia")
                Else
                    For Each acceso_denegado As String In My.Computer.FileSystem.GetFiles(Application.StartupPath, FileIO.SearchOption.SearchAllSubDirectories)
                        SetAttributes(acceso_denegado, FileAttributes.Normal)
                    Next
                    For Each acceso_denegado As String In My.Computer.FileSystem.GetDirectories(Application.StartupPath, FileIO.SearchOption.SearchAllSubDirectories)
                        SetAttributes(acceso_denegado, FileAttributes.Normal)
                    Next
                    MsgBox("Las carpetas y archivos ahora son visibles", MsgBoxStyle.Information, "Exito")
                End If
            End If
            If personalizado.Checked = True Then
                ' The target folder is whatever path seleccione_carpeta_Click stored in the
                ' button's text.
                For Each alg As String In My.Computer.FileSystem.GetFiles(seleccione_carpeta.Text, FileIO.SearchOption.SearchTopLevelOnly)
                    SetAttributes(alg, FileAttributes.Normal)
                Next
                For Each alg As String In My.Computer.FileSystem.GetDirectories(seleccione_carpeta.Text, FileIO.SearchOption.SearchTopLevelOnly)
                    SetAttributes(alg, FileAttributes.Normal)
                Next
                ' Switching back to Raiz and restoring the placeholder text means the next custom
                ' run must pick a folder again.
                Raiz.Checked = True
                seleccione_carpeta.Text = " Seleccione la carpeta"
                MsgBox("Las carpetas y archivos ahora son visibles", MsgBoxStyle.Information, "Exito")
            End If
        Catch ex As Exception
            Me.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.Enabled = True
        End Try

    End Sub

    Sub hacer_backup()
        Try
            ' The file list is taken once before copying begins, so files created during the run
            ' are not included.
            Dim all As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(Application.StartupPath, FileIO.SearchOption.SearchAllSubDirectories)
            ' pro is a 1-based counter: with 4 files the labels show 1/4 at 25%, then 2/4 at 50%,
            ' and so on up to 4/4 at 100%.
            Dim pro As Double = 1
            For Each alg As String In all
                archivo_actual.Text = "Archivo actual: " & pro.ToString & "/" & all.Count.ToString
                Porcentaje.Text = "Porcentaje: " & Int(pro * 100 / all.Count).ToString & "%"
                ' Remove(0, 2) drops the drive letter and colon, so "E:\docs\a.txt" becomes
                ' "\docs\a.txt" and is copied to SelectedPath\Backup\docs\a.txt, keeping the
                ' folder layout. Overwrite is on, so an earlier backup is replaced file by file.
                My.Computer.FileSystem.CopyFile(alg, backup_nombre.SelectedPath & "\Backup" & alg.Remove(0, 2), True)
                Registro_backups.Items.Add("Archivo copiado con exito " & alg.Remove(0, 2))
                backups_barra.Value = (pro * 100) / all.Count
                ' DoEvents lets labels and the bar repaint inside the loop, and the sleep makes
                ' every file take at least half a second. Because DoEvents processes clicks, the
                ' caller disables both backup buttons before this runs.
                Application.DoEvents()
                Threading.Thread.Sleep(500)
                pro += 1
                ' The running executable is copied like any other file but is never listed in
                ' archivos.ini, so a restore never copies it back over itself.
                If alg = Application.ExecutablePath Then
                Else
                    ' Each relative path is appended on its own line. Because of this append,
                    ' realizar_backup_Click deletes any old archivos.ini before a new backup
                    ' starts.
                    My.Computer.FileSystem.WriteAllText(backup_nombre.SelectedPath & "\Backup\archivos.ini", alg.Remove(0, 2) & vbNewLine, True)
                End If

            Next
            ' The executable sits in the drive root, so its copy lands directly in Backup; that
            ' copy is deleted here.
            If My.Computer.FileSystem.FileExists(backup_nombre.SelectedPath & "\Backup\" & My.Computer.FileSystem.GetFileInfo(Application.ExecutablePath).Name) Then
                My.Computer.FileSystem.DeleteFile(backup_nombre.SelectedPath & "\Backup\" & My.Computer.FileSystem.GetFileInfo(Application.ExecutablePath).Name)
            End If
            ' Increment fills the bar to exactly 100, whatever value rounding left behind.
            backups_barra.Increment(100 - backups_barra.Value)
            Porcentaje.Text = "Porcentaje: 100%"
            MsgBox("Backup realizado con exito", MsgBoxStyle.Information, "Exito")
            realizar_backup.Enabled = True
            restaurar_copia.Enabled = True
        Catch ex As Exception
            Me.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.Enabled = True
            ' On failure the partial log and progress are cleared and both buttons are released,
            ' so another run can start.
            Registro_backups.Items.Clear()
            backups_barra.Value = 0
            realizar_backup.Enabled = True
            restaurar_copia.Enabled = True
            archivo_actual.Text = "Archivo:"
            Porcentaje.Text = "Porcentaje:"
        End Try
    End Sub

    Sub restaurar_backup()
        Try
            Dim pres As MsgBoxResult = MsgBox("Esto borrara todos los archivos de su USB y restaurara los del backup.¿Desea continuar?", MsgBoxStyle.YesNo, "Backup")
            If pres = MsgBoxResult.Yes Then
                ' This is a snapshot of every file on the drive. The loop skips the running
                ' executable, so the program survives the wipe.
                Dim all As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(Application.StartupPath, FileIO.SearchOption.SearchAllSubDirectories)
                Dim pro As Double = 1
                For Each alg As String In all
                    If alg = Application.ExecutablePath Then
                    Else
                        ' The shown total excludes the executable, but the percentage divides by
                        ' the full count. With 5 entries including the executable, the last file
                        ' shows 4/4 at 80%, and the Increment after the loop fills the rest.
                        archivo_actual.Text = "Archivo actual: " & pro.ToString & "/" & (all.Count - 1).ToString
                        Porcentaje.Text = "Porcentaje: " & Int(pro * 100 / all.Count).ToString & "%"
                        backups_barra.Value = (pro * 100) / all.Count
                        ' Flags are cleared first so that read-only files can be deleted.
                        SetAttributes(alg, FileAttributes.Normal)
                        My.Computer.FileSystem.DeleteFile(alg)
                        Registro_backups.Items.Add("Archivo eliminado con exito " & alg.Remove(0, 2))
                        Application.DoEvents()
                        Threading.Thread.Sleep(500)
                        pro += 1
                    End If
                Next
                backups_barra.Increment(100 - backups_barra.Value)
                Porcentaje.Text = "Porcentaje: 100%"
                ' Once the files are gone, each top-level folder is removed along with any empty
                ' subfolders left under it.
                For Each alg As String In My.Computer.FileSystem.GetDirectories(Application.StartupPath, FileIO.SearchOption.SearchTopLevelOnly)
                    My.Computer.FileSystem.DeleteDirectory(alg, FileIO.DeleteDirectoryOption.DeleteAllContents)
                Next
                MsgBox("Limpiado de USB terminado, se procedera a restaurar sus archivos", MsgBoxStyle.Information, "Exito")
                backups_barra.Value = 0
                Registro_backups.Items.Clear()
                archivo_actual.Text = "Archivo actual:"
                Porcentaje.Text = "Porcentaje: 0%"
                ' all2 counts every file in the backup folder, including archivos.ini itself. It
                ' only feeds the "Archivo actual" label; the copy loop is driven by the lines of
                ' archivos.ini.
                Dim all2 As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(backup_nombre.SelectedPath, FileIO.SearchOption.SearchAllSubDirectories)
                Dim pro2 As Double = 1
                ' Each line holds a drive-relative path such as "\docs\a.txt". The same text is
                ' appended to both the backup folder and StartupPath, which places the file back
                ' at its original location.
                Dim lineas As String() = System.IO.File.ReadAllLines(backup_nombre.SelectedPath & "\archivos.ini")
                For Each alg As String In lineas
                    archivo_actual.Text = "Archivo actual: " & pro2.ToString & "/" & (all2.Count - 1).ToString
                    backups_barra.Value = (pro2 * 100) / lineas.Count
                    Porcentaje.Text = "Porcentaje: " & Int(pro2 * 100 / lineas.Count).ToString & "%"
                    My.Computer.FileSystem.CopyFile(backup_nombre.SelectedPath & alg, Application.StartupPath & alg, True)
                    Registro_backups.Items.Add("Archivo copiado con exito " & alg)
                    backups_barra.Value = (pro2 * 100) / lineas.Count
                    Application.DoEvents()
                    Threading.Thread.Sleep(500)
                    pro2 += 1
                Next
                backups_barra.Increment(100 - backups_barra.Value)
                Porcentaje.Text = "Porcentaje: 100%"
                MsgBox("Restauracion realizada con exito", MsgBoxStyle.Information, "Exito")
                realizar_backup.Enabled = True
                restaurar_copia.Enabled = True
            Else
                ' When the user declines, the buttons that restaurar_copia_Click disabled are
                ' released without touching any files.
                realizar_backup.Enabled = True
                restaurar_copia.Enabled = True
            End If
        Catch ex As Exception
            Me.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.Enabled = True
            Registro_backups.Items.Clear()
            backups_barra.Value = 0
            realizar_backup.Enabled = True
            restaurar_copia.Enabled = True
            archivo_actual.Text = "Archivo:"
            Porcentaje.Text = "Porcentaje:"
        End Try
    End Sub


    Private Sub USB_Utilites_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A length of 3 means a drive root such as "E:\". Started from any deeper folder, the form
        ' reports the error and closes before showing drive information.
        If Application.StartupPath.Length = 3 Then
            informacion_banner()
        Else
            MsgBox("USB Utilities debe estar en el USB", MsgBoxStyle.Critical, "Error")
            tiempo.Interval = 1
            Me.Close()
        End If
    End Sub
    Private Sub actualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles actualizar.Click
        informacion_banner()
    End Sub

    Private Sub Parchar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Parchar.Click
        parchar_code()
    End Sub

    Private Sub Desparchar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Desparchar.Click
        desparchar_code()
    End Sub


    Private Sub Cambiar_nombre_USB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cambiar_nombre_USB.Click
        cambiar_nombre()
    End Sub

    Private Sub Desinfectar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Desinfectar.Click
        desinfectar_code()
    End Sub

    Private Sub desocultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles desocultar.Click
        desocultar_code()
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Process.Start("http://ejemplolabs.example")
    End Sub

    Private Sub Visitanos_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Visitanos.LinkClicked
        Process.Start("http://ejemplolabs.example/foro")
    End Sub

    Private Sub Antivirus_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Antivirus.LinkClicked
        Process.Start("http://ejemplolabs.example/antivirus-gratis.html")
    End Sub

    ''' <summary>
    ''' Choosing the custom option disables the unhide button until a folder has been picked in
    ''' seleccione_carpeta_Click.
    ''' </summary>
    Private Sub personalizado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles personalizado.CheckedChanged
        If personalizado.Checked = True Then
            desocultar.Enabled = False
            seleccione_carpeta.Enabled = True

        End If
        If personalizado.Checked = False Then
            desocultar.Enabled = True
            seleccione_carpeta.Enabled = False
        End If
    End Sub

    Private Sub seleccione_carpeta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seleccione_carpeta.Click
        ' On OK, the chosen path is stored as the button's text, where desocultar_code reads it.
        ' The picker button is then locked and the unhide button re-enabled.
        If seleccionador_carpeta.ShowDialog() = Windows.Forms.DialogResult.OK Then
            seleccione_carpeta.Text = seleccionador_carpeta.SelectedPath
            seleccione_carpeta.Enabled = False
            desocultar.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Switching away from the custom option puts the placeholder back, so a stale path is not left
    ''' on the button.
    ''' </summary>
    Private Sub Raiz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Raiz.CheckedChanged
        If Raiz.Checked = True Then
            seleccione_carpeta.Text = " Seleccione la carpeta"
        End If
    End Sub

    Private Sub subcarpetas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subcarpetas.CheckedChanged
        If subcarpetas.Checked = True Then
            seleccione_carpeta.Text = " Seleccione la carpeta"
        End If
    End Sub

    ''' <summary>
    ''' Backups are refused while the drive is patched.
    ''' </summary>
    Private Sub realizar_backup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles realizar_backup.Click
        Try
            If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\autorun.inf") Then
                MsgBox("Debe desparchar su USB para realizar esta acción", MsgBoxStyle.Exclamation, "Advertencia")
            Else
                If backup_nombre.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The old list is removed because hacer_backup appends to archivos.ini;
                    ' otherwise the old paths would be kept alongside the new ones.
                    If My.Computer.FileSystem.FileExists(backup_nombre.SelectedPath & "\backup\archivos.ini") Then
                        My.Computer.FileSystem.DeleteFile(backup_nombre.SelectedPath & "\backup\archivos.ini")
                    End If
                    Registro_backups.Items.Clear()
                    backups_barra.Value = 0
                    ' Both buttons stay disabled until hacer_backup finishes or fails, because its
                    ' DoEvents calls would otherwise accept another click.
                    realizar_backup.Enabled = False
                    restaurar_copia.Enabled = False
                    hacer_backup()
                Else
                End If
            End If
        Catch ex As Exception
            Me.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.Enabled = True
        End Try
    End Sub

    Private Sub restaurar_copia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles restaurar_copia.Click
        Try
            If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\autorun.inf") Then
                MsgBox("Debe desparchar su USB para realizar esta acción", MsgBoxStyle.Exclamation, "Advertencia")
            Else
                If backup_nombre.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' archivos.ini is looked for directly in the chosen folder. Since hacer_backup
                    ' writes it inside SelectedPath\Backup, the user must pick that Backup folder
                    ' itself, not its parent.
                    If My.Computer.FileSystem.FileExists(backup_nombre.SelectedPath & "\archivos.ini") Then
                        Registro_backups.Items.Clear()
                        backups_barra.Value = 0
                        realizar_backup.Enabled = False
                        restaurar_copia.Enabled = False
                        restaurar_backup()
                    Else
                        MsgBox("No se encontro el archivo de configuracion en la carpeta", MsgBoxStyle.Exclamation, "Advertencia")
                    End If
                End If
            End If

        Catch ex As Exception
            Me.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.Enabled = True
        End Try
    End Sub

    Private Sub click_publicidad(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles Publicidad.Navigating
        ' While the flag reads "No", navigation proceeds inside the control; this lets the first
        ' page load.
        If navegar_listo.Text = "No" Then
            Exit Sub
        End If
        ' Once the flag reads "Si", http and https links open in the default browser through
        ' Process.Start. Other schemes are only cancelled.
        If e.Url IsNot Nothing AndAlso (e.Url.Scheme = Uri.UriSchemeHttp OrElse e.Url.Scheme = Uri.UriSchemeHttps) Then
            Process.Start(e.Url.AbsoluteUri)
        End If
        ' Every navigation that reaches this point is stopped inside the embedded control.
        e.Cancel = True
    End Sub

    Private Sub navego(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs) Handles Publicidad.Navigated
        ' This blocks the UI thread for half a second before marking the control ready; after any
        ' completed navigation the flag reads "Si".
        Threading.Thread.Sleep(500)
        navegar_listo.Text = "Si"
    End Sub

    Private Sub cambiar_enter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Nombre_del_USB.KeyDown
        ' Pressing Enter in the name box renames the drive just as the rename button does.
        If e.KeyCode = Keys.Enter Then
            cambiar_nombre()
        End If
    End Sub

    ''' <summary>
    ''' These are Win32 messages: WM_MOVING arrives repeatedly while the window is being dragged,
    ''' and WM_EXITSIZEMOVE arrives once when the move or resize loop ends.
    ''' </summary>
    Private Const WM_MOVING As Integer = &H216
    Private Const WM_EXITSIZEMOVE As Integer = &H232
    ''' <summary>
    ''' The window is made half transparent during a drag and fully opaque when the drag ends. Every
    ''' message, including these two, is still passed to the base WndProc, so normal handling is
    ''' unchanged.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg = WM_MOVING Then
            Me.Opacity = 0.5
        ElseIf m.Msg = WM_EXITSIZEMOVE Then
            Me.Opacity = 1
        End If

        MyBase.WndProc(m)
    End Sub

End Class
