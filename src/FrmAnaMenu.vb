''' <summary>
''' Plain main menu: one entry per form that nothing else opens.
''' </summary>
Public Class FrmAnaMenu
    Inherits Form

    ''' <summary>
    ''' Buttons stack top to bottom in the order Ekle adds them, which is also the order Girisler
    ''' returns.
    ''' </summary>
    Private ReadOnly Liste As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .Padding = New Padding(12)}

    Public Sub New()
        Text = "DravaLin Banka"
        Name = "FrmAnaMenu"
        ClientSize = New Size(320, 360)
        StartPosition = FormStartPosition.CenterScreen
        Controls.Add(Liste)
        ' Each click builds a new form instance, so clicking twice opens two separate windows.
        Ekle("Bankalar", Sub() Call New FrmTanimBanka().Show())
        Ekle("Banka Şubeleri", Sub() Call New FrmTanimBankaSube().Show())
        Ekle("Banka Hesap Tipleri", Sub() Call New FrmTanimBankaHesapTip(FrmTanimBankaHesapTip.Tip.Tanim).Show())
        Ekle("Banka Hesapları", Sub() Call New FrmListBankHesap(False).Show())
        Ekle("Yeni Banka Fişi", Sub()
                                    Dim frm As New FrmBankaFisTipList()
                                    ' A voucher form opens only after the type picker returns OK.
                                    ' Cancelling opens nothing.
                                    If frm.ShowDialog() = DialogResult.OK Then
                                        Dim fis As New FrmBankaFis
                                        ' Only the first selected voucher type is used, and it is
                                        ' set before Show.
                                        fis.Yeni_banka_fisi(frm.Result(0).FisTipNo)
                                        fis.Show()
                                    End If
                                End Sub)
        Ekle("Banka Fişleri", Sub() Call New FrmListBankaFis(False).Show())
        Ekle("Banka Hareketleri", Sub() Call New FrmListBankaHar(False).Show())
        Ekle("Banka Ekstresi", Sub() Call New FrmBankaEkstre().Show())
    End Sub

    Private Sub Ekle(baslik As String, ac As Action)
        ' The name numbers buttons from the count before adding, so the first entry is btn1 and
        ' the eighth is btn8.
        Dim b As New Button With {.Text = baslik, .Width = 280, .Height = 32, .Name = "btn" & (Liste.Controls.Count + 1)}
        AddHandler b.Click, Sub() ac()
        Liste.Controls.Add(b)
    End Sub

    ''' <summary>The menu's entries, in order.</summary>
    Public ReadOnly Property Girisler As IEnumerable(Of Button)
        Get
            Return Liste.Controls.OfType(Of Button)()
        End Get
    End Property

End Class
