Imports DravaLin
Imports ObredexCommon.Obredex.Editors

Public Class BankaFisDeneme
    Shared Sub Resim(ad As String)
        Ortam.Bekle(300)
        Dim b = Screen.PrimaryScreen.Bounds
        Using bmp As New Bitmap(b.Width, b.Height), g = Graphics.FromImage(bmp)
            g.CopyFromScreen(0, 0, 0, 0, b.Size)
            bmp.Save("/tmp/bf/" & ad & ".png")
        End Using
    End Sub

    Shared Function Dump(f As Object, ad As String) As String
        Dim o = f.GetType.GetField(ad, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
        Return ad & ": " & String.Join(", ", o.GetType.GetFields().Select(Function(x) x.Name & "=" & CStr(x.GetValue(o))))
    End Function
    <Fact>
    Public Sub Dene()
        Ortam.Kur()
        Messages.Yanitlar = New Queue(Of DialogResult)
        Messages.Gecmis.Clear()
        Dim menu As New FrmAnaMenu
        menu.Show()
        Ortam.Acilinca(Of FrmBankaFisTipList)(Sub(l)
                                                   Resim("1tip")
                                                   l.GridViewFisTipListesi.FocusedRowHandle = 1
                                                   BankaAdim.Tus(l.GridControl1, Keys.Enter)
                                               End Sub)
        menu.Girisler.First(Function(b) b.Text = "Yeni Banka Fişi").PerformClick()
        Ortam.Bekle(500)
        Dim f = Application.OpenForms.OfType(Of FrmBankaFis)().Last()
        f.Location = New Point(0, 0)
        Resim("2fis")
        IO.File.WriteAllText("/tmp/bf/gecmis.txt", String.Join(vbLf, Messages.Gecmis) & vbLf & f.Text & vbLf & Dump(f, "TipFis") & vbLf & Dump(f, "TipGenel") & vbLf & Ortam.Sorgu("SELECT TOP 1 * FROM BANFISTIP WHERE BANFTNO=@no","@no",2).Rows.Count)
    End Sub
End Class
