' Stand-in for the vendor libraries ObredexCariForms, ObredexKasaForms and ObredexMuhasebeForms: pickers, cards, lists and vouchers of the customer, cash and ledger modules.
Imports ObredexCommon.Obredex.Enums
Imports ObredexForms.Ic

Namespace ObredexCariForms
    ''' <summary>Customer picker over CARKART.</summary>
    Public Class FrmListCarKart
        Inherits FrmSecim(Of FrmListCarKart.IResult)
        Public Class IResult
            Public Property CarKod As String
            Public Property Unvan1 As String
        End Class
        Public Sub New(formDialog As Boolean)
            Text = "Cari Kartlar"
            Sorgu = "SELECT CARKOD, CARUNVAN AS UNVAN1 FROM " & Veri.S & "CARKART WHERE UPPER(CARKOD + ' ' + CARUNVAN) LIKE @p0 ORDER BY CARKOD"
        End Sub
    End Class

    ''' <summary>Customer card (CARKART): code, title, working state, warning, ledger codes.</summary>
    Public Class FrmCariKart
        Inherits FrmKart
        Public Enum PotType
            Normal
            Satır
        End Enum
        Public Sub New(modul As Moduller, tip As PotType)
            MyBase.New("Cari Kart", "CARKART", "CARKOD", "Cari Kodu", "", "CARUNVAN", "Ünvan", "", "CARCALFLAG", "Çalışma (0 Kapalı, 1 Açık, 2 İzinli)", "1",
                       "CARUYARI", "Uyarı", "", "CARMUHKODU", "Muhasebe Kodu", "", "CAREKCHAR1", "Ek Muhasebe Kodu", "")
        End Sub
        Public Sub Yeni_carkart()
            Yeni()
        End Sub
        Public Sub Eski_carkart(kod As String)
            Eski(kod)
        End Sub
    End Class

    ''' <summary>Customer statement: the customer voucher rows of one customer.</summary>
    Public Class FrmRprCarEkstre
        Inherits FrmIzgara
        Public Sub New()
            Text = "Cari Ekstre"
        End Sub
        Public Sub Yeni()
            dgvListe.DataSource = Nothing
        End Sub
        Public Sub TekCariGetir(kod As String)
            Text = "Cari Ekstre: " & kod
            Goster("SELECT * FROM " & Veri.S & "CARFIS WHERE CARFISCARKOD=@p0 ORDER BY CARFISTAR, CARFISREFNO", kod)
        End Sub
    End Class


    Public Class FrmCarFis
        Inherits FrmIzgara
        Public Sub New()
            Text = "Cari Fiş"
        End Sub
        Public Sub EskiCariFis(refNo As Integer)
            Text = "Cari Fiş: " & refNo
            Goster("SELECT * FROM " & Veri.S & "CARFIS WHERE CARFISREFNO=@p0", refNo)
        End Sub
    End Class

    ''' <summary>Customer vouchers sharing one top refno.</summary>
    Public Class FrmListCariFis
        Inherits FrmIzgara
        Public Sub New(topRefNo As Integer, formDialog As Boolean)
            Text = "Cari Fişler: " & topRefNo
            Goster("SELECT * FROM " & Veri.S & "CARFIS WHERE CARFISTOPREFNO=@p0", topRefNo)
        End Sub
    End Class
End Namespace

Namespace ObredexKasaForms
    ''' <summary>Cash-box picker over KASAKART; its search box is txtarama.</summary>
    Public Class FrmListKasaKart
        Inherits FrmSecim(Of FrmListKasaKart.IResult)
        Public Class IResult
            Public Property KasKod As String
            Public Property KasAdi As String
        End Class
        Public ReadOnly Property txtarama As DevExpress.XtraEditors.TextEdit
            Get
                Return txtAra
            End Get
        End Property
        Public Sub New(formDialog As Boolean)
            Text = "Kasa Kartları"
            Sorgu = "SELECT KASKOD, KASADI FROM " & Veri.S & "KASAKART WHERE UPPER(KASKOD + ' ' + KASADI) LIKE @p0 ORDER BY KASKOD"
        End Sub
    End Class

    ''' <summary>Cash card (KASAKART): code, name, ledger code.</summary>
    Public Class FrmKasaKarti
        Inherits FrmKart
        Public Sub New()
            MyBase.New("Kasa Kartı", "KASAKART", "KASKOD", "Kasa Kodu", "", "KASADI", "Kasa Adı", "", "KASMUHKODU", "Muhasebe Kodu", "")
        End Sub
        Public Sub yeni_kasakarti()
            Yeni()
        End Sub
        Public Sub eski_kasakart(kod As String)
            Eski(kod)
        End Sub
    End Class

    ''' <summary>Cash book: the cash voucher rows of one cash box up to the date in txtTarih.</summary>
    Public Class FrmKasaDefteri
        Inherits FrmIzgara
        Public ReadOnly txtTarih As New DevExpress.XtraEditors.DateEdit With {.Dock = DockStyle.Top}
        Private Kod As String
        Public Sub New(kasKod As String)
            Controls.Add(txtTarih)
            txtTarih.EditValue = Now
            KasaGetir(kasKod)
        End Sub
        Public Sub KasaGetir(kasKod As String)
            Kod = kasKod
            Text = "Kasa Defteri: " & kasKod
        End Sub
        Public Sub Liste()
            Dim t = If(txtTarih.EditValue Is Nothing OrElse txtTarih.Text = "", Now, CDate(txtTarih.EditValue))
            Goster("SELECT * FROM " & Veri.S & "KASAFIS WHERE KASFISKASKOD=@p0 AND KASFISTAR < @p1 ORDER BY KASFISTAR, KASFISREFNO", Kod, t.Date.AddDays(1))
        End Sub
    End Class

    ''' <summary>Cash voucher: its KASAFIS row by refno.</summary>
    Public Class FrmKasaFis
        Inherits FrmIzgara
        Public Sub New()
            Text = "Kasa Fişi"
        End Sub
        Public Sub eski_kasa_fisi(refNo As String)
            Text = "Kasa Fişi: " & refNo
            Goster("SELECT * FROM " & Veri.S & "KASAFIS WHERE KASFISREFNO=@p0", refNo)
        End Sub
    End Class

    ''' <summary>Cash vouchers sharing one top refno.</summary>
    Public Class FrmListKasaFis
        Inherits FrmIzgara
        Public Sub New(topRefNo As Integer, formDialog As Boolean)
            Text = "Kasa Fişleri: " & topRefNo
            Goster("SELECT * FROM " & Veri.S & "KASAFIS WHERE KASFISTOPREFNO=@p0", topRefNo)
        End Sub
    End Class
End Namespace

Namespace ObredexMuhasebeForms
    ''' <summary>Ledger-account picker over MUHHESAP; its search box is txtkod.</summary>
    Public Class FrmListMuhasebe
        Inherits FrmSecim(Of FrmListMuhasebe.IResult)
        Public Class IResult
            Public Property HesKod As String
            Public Property HesAdi As String
        End Class
        Public ReadOnly Property txtkod As DevExpress.XtraEditors.TextEdit
            Get
                Return txtAra
            End Get
        End Property
        Public Sub New(formDialog As Boolean)
            Text = "Hesap Planı"
            Sorgu = "SELECT MUHKOD AS HESKOD, MUHADI1 AS HESADI FROM " & Veri.S & "MUHHESAP WHERE UPPER(MUHKOD + ' ' + MUHADI1) LIKE @p0 ORDER BY MUHKOD"
        End Sub
    End Class

    ''' <summary>Ledger voucher: its MUHHAR lines by refno.</summary>
    Public Class FrmMuhasebeFis
        Inherits FrmIzgara
        Public Sub New()
            Text = "Muhasebe Fişi"
        End Sub
        Public Sub EskiMuhasebeFis(refNo As Integer)
            Text = "Muhasebe Fişi: " & refNo
            Goster("SELECT * FROM " & Veri.S & "MUHHAR WHERE MUHHARREFNO=@p0 ORDER BY MUHHARSIRANO", refNo)
        End Sub
    End Class
End Namespace
