''' <summary>
''' Exercises a full backup and restore of the folder the program runs from. The test writes
''' docs/a.txt and takes a snapshot of the files on the drive. It backs up to a fresh temp folder
''' and checks archivos.ini and the copy of a.txt. It then changes a.txt, adds b.txt and restores
''' from the Backup subfolder, expecting the drive to match the snapshot again.
''' </summary>
Public Class BackupTests
    <Fact>
    Sub Restore_brings_back_the_drive_as_it_was_at_the_backup()
        Dim docs As String = Application.StartupPath & "/docs"
        Directory.CreateDirectory(docs)
        File.WriteAllText(docs & "/a.txt", "antes")
        Dim chosen As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(chosen)
        ' The snapshot is taken before the backup, so it serves as the expected state both for the
        ' archivos.ini listing and after the restore.
        Dim onDrive As String() = Directory.GetFiles(Application.StartupPath, "*", SearchOption.AllDirectories)
        Using form As New USB_Utilites
            form.backup_nombre.SelectedPath = chosen
            Dim captions As List(Of String) = Answer({DialogResult.OK})
            form.hacer_backup()
            Assert.Equal({"Exito"}, captions)
            Assert.Equal(100, form.backups_barra.Value)
            ' archivos.ini lists each file by its path without the first two characters, the
            ' drive letter and colon on Windows (here /E); the copies are made at Backup followed
            ' by that path.
            Dim listed As String() = File.ReadAllLines(chosen & "/Backup/archivos.ini")
            ' The running executable is the one snapshot entry that archivos.ini leaves out.
            Assert.Equal(onDrive.Where(Function(f) f <> Application.ExecutablePath).Select(Function(f) f.Remove(0, 2)).OrderBy(Function(f) f),
                         listed.OrderBy(Function(f) f))
            Assert.Equal("antes", File.ReadAllText(chosen & "/Backup" & docs.Remove(0, 2) & "/a.txt"))

            File.WriteAllText(docs & "/a.txt", "después")
            File.WriteAllText(docs & "/b.txt", "nuevo")
            form.backup_nombre.SelectedPath = chosen & "/Backup"
            captions = Answer({DialogResult.Yes})
            form.restaurar_backup()
            ' Restore shows a "Backup" confirmation, answered Yes, and then two "Exito" boxes.
            Assert.Equal({"Backup", "Exito", "Exito"}, captions)
            Assert.Equal("antes", File.ReadAllText(docs & "/a.txt"))
            Assert.False(File.Exists(docs & "/b.txt"))
            ' b.txt was created after the backup and must be gone, while the executable, absent
            ' from the listing, must still be there.
            Assert.Equal(onDrive.OrderBy(Function(f) f), Directory.GetFiles(Application.StartupPath, "*", SearchOption.AllDirectories).OrderBy(Function(f) f))
        End Using
        Directory.Delete(docs, True)
        Directory.Delete(chosen, True)
    End Sub
End Class
