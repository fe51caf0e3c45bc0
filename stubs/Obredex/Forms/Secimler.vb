' Stand-in for the vendor library ObredexForms: pickers of special codes, currencies, rate types, rate history, cost centres, workplaces, users and regions.
Imports ObredexCommon.Obredex.Enums
Imports ObredexForms.Ic

Namespace ObredexForms
    ''' <summary>Special codes of one slot (grup) of one module, from OZELKOD.</summary>
    Public Class FrmListOzkod
        Inherits FrmSecim(Of FrmListOzkod.IResult)
        Public Class IResult
            Public Property OzKod As String
        End Class
        Public Sub New(grup As Integer, modul As Moduller)
            Text = "Özel Kodlar"
            Sorgu = "SELECT OZKKOD AS OZKOD, OZKADI AS OZADI FROM " & Veri.S & "OZELKOD WHERE OZKMODUL=@p1 AND OZKGRUP=@p2 AND UPPER(OZKKOD + ' ' + OZKADI) LIKE @p0 ORDER BY OZKKOD"
            Ek = New Object() {CInt(modul), grup}
        End Sub
    End Class

    ''' <summary>Currency codes (DOVIZKOD).</summary>
    Public Class FrmListDovizKod
        Inherits FrmSecim(Of FrmListDovizKod.IResult)
        Public Class IResult
            Public Property DovKod As String
        End Class
        Public Sub New()
            Text = "Döviz Kodları"
            Sorgu = "SELECT DOVKOD, DOVADI FROM " & Veri.M & "DOVIZKOD WHERE UPPER(DOVKOD + ' ' + DOVADI) LIKE @p0 ORDER BY DOVKOD"
        End Sub
    End Class

    ''' <summary>Exchange-rate types (DOVIZTUR).</summary>
    Public Class FrmListDovizTur
        Inherits FrmSecim(Of FrmListDovizTur.IResult)
        Public Class IResult
            Public Property DovTurKod As String
            Public Property DovTurAd As String
        End Class
        Public Sub New()
            Text = "Döviz Kur Türleri"
            Sorgu = "SELECT DOVTURKOD, DOVTURAD FROM " & Veri.M & "DOVIZTUR WHERE UPPER(DOVTURKOD + ' ' + DOVTURAD) LIKE @p0 ORDER BY DOVTURKOD"
        End Sub
    End Class

    ''' <summary>Exchange rates entered up to the given day, newest first (DOVIZKUR).</summary>
    Public Class FrmListDovKurGecmis
        Inherits FrmSecim(Of FrmListDovKurGecmis.IResult)
        Public Class IResult
            Public Property DovTar As Date
            Public Property DovKod As String
            Public Property DovKur As Decimal
            Public Property DovTur As String
        End Class
        Public Sub New(tarih As Date)
            Text = "Döviz Kur Geçmişi"
            Sorgu = "SELECT DOVTAR, DOVKOD, DOVKUR, DOVTUR FROM " & Veri.M & "DOVIZKUR WHERE DOVTAR < @p1 AND UPPER(DOVKOD + ' ' + DOVTUR) LIKE @p0 ORDER BY DOVTAR DESC, DOVKOD"
            Ek = New Object() {tarih.Date.AddDays(1)}
        End Sub
    End Class

    ''' <summary>Cost centres (MASMER).</summary>
    Public Class FrmListMasMer
        Inherits FrmSecim(Of FrmListMasMer.IResult)
        Public Class IResult
            Public Property MasMerKod As String
        End Class
        Public Sub New()
            Text = "Masraf Merkezleri"
            Sorgu = "SELECT MASMERKOD, MASMERADI FROM " & Veri.S & "MASMER WHERE UPPER(MASMERKOD + ' ' + MASMERADI) LIKE @p0 ORDER BY MASMERKOD"
        End Sub
    End Class

    ''' <summary>Workplaces (ISYERI).</summary>
    Public Class FrmListIsyeri
        Inherits FrmSecim(Of FrmListIsyeri.IResult)
        Public Class IResult
            Public Property ISYKOD As String
        End Class
        Public Sub New(formDialog As Boolean)
            Text = "İşyerleri"
            Sorgu = "SELECT ISYKOD, ISYADI FROM " & Veri.S & "ISYERI WHERE UPPER(ISYKOD + ' ' + ISYADI) LIKE @p0 ORDER BY ISYKOD"
        End Sub
    End Class

    ''' <summary>Users (the vendor stand-in's user table).</summary>
    Public Class FrmListKulKart
        Inherits FrmSecim(Of FrmListKulKart.IResult)
        Public Class IResult
            Public Property KulKod As String
        End Class
        Public Sub New()
            Text = "Kullanıcılar"
            Sorgu = "SELECT KULKOD, KULADI FROM " & Veri.M & "KULKART WHERE UPPER(KULKOD + ' ' + KULADI) LIKE @p0 ORDER BY KULKOD"
        End Sub
    End Class

    ''' <summary>Countries; or the provinces of a country (Bolge.Il); or the districts of a province (Bolge.Ilce). From BOLGE.</summary>
    Public Class FrmListBolgeAdres
        Inherits FrmSecim(Of FrmListBolgeAdres.IResult)
        Public Enum Bolge
            Ulke
            Il
            Ilce
        End Enum
        Public Class IResult
            Public Property BolgeUlke As String
            Public Property BolgeIl As String
            Public Property BolgeIlce As String
        End Class
        Public Sub New()
            Me.New("", Bolge.Ulke)
        End Sub
        Public Sub New(ust As String, tip As Bolge)
            Dim ad = {"BOLGEULKE", "BOLGEIL", "BOLGEILCE"}(tip)
            Text = {"Ülkeler", "İller", "İlçeler"}(tip)
            Sorgu = "SELECT BOLADI AS " & ad & If(tip = Bolge.Ulke, "", ", BOLUST AS " & {"", "BOLGEULKE", "BOLGEIL"}(tip)) &
                " FROM " & Veri.M & "BOLGE WHERE BOLTIP=@p1" & If(tip = Bolge.Ulke, "", " AND BOLUST=@p2") & " AND UPPER(BOLADI) LIKE @p0 ORDER BY BOLADI"
            Ek = If(tip = Bolge.Ulke, New Object() {CInt(Bolge.Ulke)}, New Object() {CInt(tip), ust})
        End Sub
    End Class
End Namespace
