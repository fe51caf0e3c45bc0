Imports ObredexCommon

''' <summary>The start reads the settings, sets up the vendor context and shows the main menu.</summary>
Public Class BaslangicTests

    <Fact>
    Public Sub Baslangic_AyarlardanOrtamiKurarVeMenuyuGosterir()
        ' Kur runs the program's startup once. The settings must then appear unchanged in
        ' Islemler.
        Ortam.Kur()
        Assert.Equal(DravaLin.My.Settings.MasterName, Islemler.MasterName)
        Assert.Equal(DravaLin.My.Settings.SirketName, Islemler.SirketName)
        Assert.Equal(DravaLin.My.Settings.KulKod, Islemler.KulKod)
        Assert.Contains("127.0.0.1", Islemler.Command.Connection.ConnectionString)
        Using menu As New DravaLin.FrmAnaMenu
            menu.Show()
            Ortam.Bekle()
            Assert.True(menu.Visible)
            ' Copies the entries into a list first, then records the open forms before each click.
            ' Every form that appears after the click counts as opened by that entry.
            For Each giris In menu.Girisler.ToList()
                Dim once = Application.OpenForms.Cast(Of Form)().ToList()
                Dim modal As Form = Nothing
                ' Entries whose text starts with "Yeni" show a modal type picker first. Cancelling
                ' it counts as proof that the entry reacted, even if no other form stays open.
                If giris.Text.StartsWith("Yeni") Then ' the voucher entry asks for the type first
                    Ortam.Acilinca(Of DravaLin.FrmBankaFisTipList)(Sub(f)
                                                                     modal = f
                                                                     f.DialogResult = DialogResult.Cancel
                                                                 End Sub)
                End If
                giris.PerformClick()
                Ortam.Bekle()
                Dim yeni = Application.OpenForms.Cast(Of Form)().Except(once).ToList()
                Assert.True(yeni.Count > 0 OrElse modal IsNot Nothing, giris.Text & " acmadi")
                ' Disposes the new forms, so the next entry is compared against the same starting
                ' set.
                yeni.ForEach(Sub(f) f.Dispose())
            Next
        End Using
    End Sub

End Class
