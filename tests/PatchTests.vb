''' <summary>
''' Covers patching the drive root. When a read-only autorun.inf file is present and the "Parchar"
''' box is answered Yes, patching replaces that file with a folder of the same name. The folder
''' holds aux, com1, nul, prn and leeme.txt. Unpatching deletes the folder again. Answering No must
''' leave either form of autorun.inf untouched.
''' </summary>
Public Class PatchTests
    ReadOnly autorun As String = Application.StartupPath & "/autorun.inf"

    <Fact>
    Sub Parchar_replaces_a_read_only_autorun_inf_with_the_guard_folder_and_Desparchar_removes_it()
        File.WriteAllText(autorun, "[autorun]")
        File.SetAttributes(autorun, FileAttributes.ReadOnly)
        Using form As New USB_Utilites
            Dim captions As List(Of String) = Answer({DialogResult.Yes})
            form.parchar_code()
            Assert.Equal({"Parchar", "Exito"}, captions)
            ' Shell does not wait for the four MD commands.
            Dim folders As String() = {"aux", "com1", "nul", "prn"}
            ' Polls up to 40 times at 50 ms, about two seconds, then asserts regardless.
            For i As Integer = 1 To 40
                If folders.All(Function(f) Directory.Exists(autorun & "/" & f)) Then Exit For
                Threading.Thread.Sleep(50)
            Next
            Assert.Equal(folders.Concat({"leeme.txt"}).OrderBy(Function(n) n),
                         Directory.GetFileSystemEntries(autorun).Select(Function(e) Path.GetFileName(e)).OrderBy(Function(n) n))

            captions = Answer({DialogResult.Yes})
            form.desparchar_code()
            ' The unpatch confirmation uses the same "Parchar" caption.
            Assert.Equal({"Parchar", "Exito"}, captions)
            Assert.False(Directory.Exists(autorun))
        End Using
    End Sub

    <Fact>
    Sub Answered_No_Parchar_and_Desparchar_leave_the_drive_as_it_is()
        Using form As New USB_Utilites
            File.WriteAllText(autorun, "[autorun]")
            ' The returned captions are ignored; only the state of the drive is checked.
            Answer({DialogResult.No})
            form.parchar_code()
            Assert.True(File.Exists(autorun))
            File.Delete(autorun)

            Directory.CreateDirectory(autorun)
            Answer({DialogResult.No})
            form.desparchar_code()
            Assert.True(Directory.Exists(autorun))
            Directory.Delete(autorun)
        End Using
    End Sub
End Class
