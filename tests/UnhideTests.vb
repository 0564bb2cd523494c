''' <summary>
''' Each test starts from three read-only entries built by the constructor: a file at the root, the
''' folder carpeta and a file inside it. The test runs desocultar in the mode chosen on the form.
''' StillReadOnly then reports which entries kept the flag and removes them. Solo raiz clears only
''' the root entries. Subcarpetas clears the whole tree, but it shows "Advertencia" and changes
''' nothing while an autorun.inf folder exists. Personalizado clears only what lies inside the
''' chosen folder and then switches the form back to Raiz.
''' </summary>
Public Class UnhideTests
    ReadOnly folder As String = Application.StartupPath & "/carpeta"
    ''' <summary>
    ''' The order matters: StillReadOnly returns its flags as root file, folder, inner file.
    ''' </summary>
    ReadOnly entries As String() = {Application.StartupPath & "/oculto.txt", folder, folder & "/dentro.txt"}

    Sub New()
        Directory.CreateDirectory(folder)
        For Each entry As String In entries
            ' The folder already exists, so only the two files are written.
            If Not Directory.Exists(entry) Then File.WriteAllText(entry, "")
            File.SetAttributes(entry, FileAttributes.ReadOnly)
        Next
    End Sub

    ''' <summary>Which of the entries are still read-only; then removes them.</summary>
    Function StillReadOnly() As Boolean()
        Dim result As Boolean() = entries.Select(Function(e) File.GetAttributes(e).HasFlag(FileAttributes.ReadOnly)).ToArray()
        For Each entry As String In entries
            ' The flags are reset first, since File.Delete throws on a read-only file.
            File.SetAttributes(entry, FileAttributes.Normal)
        Next
        Directory.Delete(folder, True)
        File.Delete(entries(0))
        Return result
    End Function

    <Fact>
    Sub Solo_raiz_clears_the_root_entries_only()
        Using form As New USB_Utilites
            Dim captions As List(Of String) = Answer({DialogResult.OK})
            form.desocultar_code()
            Assert.Equal({"Exito"}, captions)
            Assert.Equal({False, False, True}, StillReadOnly())
        End Using
    End Sub

    <Fact>
    Sub Subcarpetas_clears_the_whole_tree_and_is_refused_while_the_drive_is_patched()
        Using form As New USB_Utilites
            form.subcarpetas.Checked = True
            Directory.CreateDirectory(Application.StartupPath & "/autorun.inf")
            Dim captions As List(Of String) = Answer({DialogResult.OK})
            form.desocultar_code()
            ' The guard folder is removed before any assert, so a failure here does not leave
            ' later tests on a patched drive.
            Directory.Delete(Application.StartupPath & "/autorun.inf")
            Assert.Equal({"Advertencia"}, captions)
            Assert.True(entries.All(Function(e) File.GetAttributes(e).HasFlag(FileAttributes.ReadOnly)))

            captions = Answer({DialogResult.OK})
            form.desocultar_code()
            Assert.Equal({"Exito"}, captions)
            Assert.Equal({False, False, False}, StillReadOnly())
        End Using
    End Sub

    <Fact>
    Sub Personalizado_clears_the_chosen_folder_and_turns_back_to_Solo_raiz()
        Using form As New USB_Utilites
            form.personalizado.Checked = True
            form.seleccione_carpeta.Text = folder
            Dim captions As List(Of String) = Answer({DialogResult.OK})
            form.desocultar_code()
            Assert.Equal({"Exito"}, captions)
            ' Only the file inside the chosen folder is cleared; the folder itself keeps its
            ' read-only flag.
            Assert.Equal({True, True, False}, StillReadOnly())
            Assert.True(form.Raiz.Checked)
            Assert.False(form.personalizado.Checked)
        End Using
    End Sub
End Class
