''' <summary>
''' Checks that disinfecting deletes the Recycler, Msocache and Recycled folders at the drive root,
''' logging one line for each in that order. It also checks that a second run logs only that no
''' virus was found.
''' </summary>
Public Class DisinfectTests
    <Fact>
    Sub Desinfectar_removes_the_three_virus_folders_and_logs_each()
        Dim viruses As String() = {"Recycler", "Msocache", "Recycled"}
        For Each virus As String In viruses
            Directory.CreateDirectory(Application.StartupPath & "/" & virus & "/sub")
            File.WriteAllText(Application.StartupPath & "/" & virus & "/sub/x.exe", "")
            ' Each folder holds a read-only file two levels down, so the deletion has to get
            ' through nested read-only contents.
            File.SetAttributes(Application.StartupPath & "/" & virus & "/sub/x.exe", FileAttributes.ReadOnly)
        Next
        Using form As New USB_Utilites
            Dim log As String() = Nothing
            Dim captions As List(Of String) = Answer({DialogResult.OK}, Sub() log = form.Registro.Items.Cast(Of String).ToArray())
            form.desinfectar_code()
            Assert.Equal({"Exito"}, captions)
            Assert.Equal(viruses.Select(Function(v) "Virus encontrado (" & v & ")"), log)
            Assert.False(viruses.Any(Function(v) Directory.Exists(Application.StartupPath & "/" & v)))

            ' The timer from the first Answer call is still running, so it answers this box with
            ' OK and captures log again.
            form.desinfectar_code()
            Assert.Equal({"No se encontraron virus"}, log)
        End Using
    End Sub
End Class
