' Stand-in for the vendor library ObredexCommon: Obredex.Params, module parameters and the period check.
Imports ObredexCommon.Yardim
Imports ObredexCommon.Obredex.Enums

Namespace ObredexCommon.Obredex.Params
    Public Class Controls
        ''' <summary>True when tarih lies in an open period (SirketName..DONEMTAN, DONKILIT=0) of the module; otherwise tells the user.</summary>
        Public Shared Function DonemKontrol(tarih As Date, modul As Moduller) As Boolean
            Dim n = Vt.Deger(Islemler.Command, "SELECT COUNT(*) FROM " & Islemler.SirketName & "..DONEMTAN WHERE DONMODUL=@DONMODUL AND DONKILIT=0 AND DONBASTAR<=@TARIH AND DONBITTAR>=@TARIH",
                             "@DONMODUL", CInt(modul), "@TARIH", tarih.Date)
            If CInt(n) > 0 Then Return True
            Call New Editors.Messages().Mesaj("Fiş Tarihi Açık Bir Döneme Ait Değil ..." & vbNewLine & tarih.ToString("dd.MM.yyyy"), True)
            Return False
        End Function
    End Class

    Public Class ParamList
        ''' <summary>Bank-module parameters, read from SirketName..PARAMETRE (PARMODUL = Moduller.Banka) at each access.</summary>
        Public Shared ReadOnly Property Banka As BankaParametre
            Get
                Dim p As New BankaParametre
                Dim dt = Vt.Tablo(Islemler.Command, "SELECT PARADI, PARDEGER FROM " & Islemler.SirketName & "..PARAMETRE WHERE PARMODUL=@PARMODUL", "@PARMODUL", CInt(Moduller.Banka))
                For Each r As DataRow In dt.Rows
                    Dim pr = GetType(BankaParametre).GetProperty(Vt.Yazi(r("PARADI")), Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase)
                    If pr IsNot Nothing Then pr.SetValue(p, If(pr.PropertyType Is GetType(Integer), CObj(CInt(Val(Vt.Yazi(r("PARDEGER"))))), Vt.Yazi(r("PARDEGER"))))
                Next
                Return p
            End Get
        End Property
    End Class

    Public Class BankaParametre
        Public Property GFisOzelKodZorunlu1 As Integer
        Public Property GFisOzelKodZorunlu2 As Integer
        Public Property GFisOzelKodZorunlu3 As Integer
        Public Property KFisAciklamaOnDegerAciklama1 As String = ""
        Public Property KFisAciklamaOnDegerAciklama2 As String = ""
        Public Property KFisAciklamaOnDegerAciklama3 As String = ""
        Public Property KFisOzelKodOnDegerOzelKod1 As String = ""
        Public Property KFisOzelKodOnDegerOzelKod2 As String = ""
        Public Property KFisOzelKodOnDegerOzelKod3 As String = ""
    End Class
End Namespace
