''' <summary>Run from /E:, three characters, as the program is started from the drive's root.</summary>
Public Class StartTests
    <Fact>
    Sub Load_fills_the_information_tab_from_the_drive()
        Dim drive As DriveInfo = DriveInfo.GetDrives().Single(Function(d) d.Name = Application.StartupPath)
        Dim totalMb As Double = drive.TotalSize / 1048576
        Dim freeMb As Double = drive.TotalFreeSpace / 1048576
        Using form As New USB_Utilites
            form.Show()
            Assert.Equal("Unidad: " & drive.Name, form.Unidad.Text)
            Assert.Equal("Espacio total: " & Int(totalMb) & " Mb", form.Espacio_total.Text)
            Assert.Equal("Espacio usado: " & Int(totalMb - freeMb) & " Mb", form.Espacio_usado.Text)
            Assert.Equal("Espacio libre: " & Int(freeMb) & " Mb", form.Espacio_libre.Text)
            Assert.Equal("Formato: " & drive.DriveFormat, form.Formato.Text)
            Assert.Equal(CInt((totalMb - freeMb) * 100 / totalMb), form.Espacio_libre_barra.Value)
        End Using
    End Sub
End Class

''' <summary>Run from /E, two characters, like any folder that is not a drive's root.</summary>
Public Class OtherFolderTests
    <Fact>
    Sub Load_refuses_to_run_and_closes_the_form()
        Using form As New USB_Utilites
            Dim captions As List(Of String) = Answer({DialogResult.OK})
            form.Show()
            Assert.Equal({"Error"}, captions)
            Assert.False(form.Visible)
        End Using
    End Sub
End Class
