' Stand-in for the vendor library ObredexCommon: ManageFisTip (voucher-type settings) and ManageBanka (writer of
' banks and bank vouchers with their counter voucher, linked customer/cash/ledger vouchers, balances and log).
' Everything runs on the SqlCommand handed in (its connection and the caller's transaction), in T-SQL with parameters.
Imports System.Data.SqlClient
Imports System.Reflection
Imports ObredexCommon.Yardim
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Data.Eta.Models.ModelBankaGrup
Imports Moduller = ObredexCommon.Obredex.Enums.Moduller
Imports LogTip = ObredexCommon.Obredex.Enums.Log.Tip
Imports GcflagMuh = ObredexCommon.Obredex.Enums.Eta.GcflagMuh

Namespace ObredexCommon.Obredex.Data.Eta.Manage
    Friend Module ManageSql
        ' INSERT or UPDATE of one row from column/value pairs.
        Sub Yaz(cmd As SqlCommand, tablo As String, d As Dictionary(Of String, Object), ekle As Boolean, anahtar As String)
            Dim p As New List(Of Object)
            For Each k In d.Keys : p.Add("@" & k) : p.Add(d(k)) : Next
            If ekle Then
                Calistir(cmd, "INSERT INTO " & tablo & " (" & String.Join(",", d.Keys) & ") VALUES (@" & String.Join(",@", d.Keys) & ")", p.ToArray)
            Else
                Calistir(cmd, "UPDATE " & tablo & " SET " & String.Join(",", d.Keys.Where(Function(k) k <> anahtar).Select(Function(k) k & "=@" & k)) &
                         " WHERE " & anahtar & "=@" & anahtar, p.ToArray)
            End If
        End Sub
        ' Model fields (same names as the columns) to column/value pairs, or a row's columns into a model.
        Function Alanlar(o As Object, ParamArray haric() As String) As Dictionary(Of String, Object)
            Dim d As New Dictionary(Of String, Object)
            For Each f In o.GetType.GetFields(BindingFlags.Public Or BindingFlags.Instance)
                If Not haric.Contains(f.Name) Then d(f.Name) = If(f.GetValue(o), "")
            Next
            Return d
        End Function
        Sub Doldur(o As Object, r As DataRow)
            For Each f In o.GetType.GetFields(BindingFlags.Public Or BindingFlags.Instance)
                If r.Table.Columns.Contains(f.Name) AndAlso Not IsDBNull(r(f.Name)) Then f.SetValue(o, System.Convert.ChangeType(r(f.Name), f.FieldType))
            Next
        End Sub
    End Module

    Public Class ManageFisTip
        Public Class FisTipleri
            Public Banka As MdlFisTip.Banka
            Public BankaGenel As New MdlFisTip.BankaGenel
        End Class
        Public ReadOnly ParamFisTip As New FisTipleri

        ' The type number is BANFISTIP.BANFTNO and BANGENFISTIP.BANGENFTNO alike (the company's settings of a general type).
        Public Sub New(cmd As SqlCommand, fisTipNo As Integer, modul As Moduller, masterName As String)
            cmd.Parameters.Clear()
            ParamFisTip.Banka = New MdlFisTip.Banka With {.BANFTNO = fisTipNo, .BANFTKOD = ""}
            For Each r As DataRow In Tablo(cmd, "SELECT TOP 1 BANFTKOD,ISNULL(BANFTCARFTNO,0) C,ISNULL(BANFTKASFTNO,0) K FROM BANFISTIP WHERE BANFTNO=@no", "@no", fisTipNo).Rows
                ParamFisTip.Banka = New MdlFisTip.Banka With {.BANFTNO = fisTipNo, .BANFTKOD = r(0).ToString, .BANFTCARFTNO = CInt(r(1)), .BANFTKASFTNO = CInt(r(2))}
            Next
            ParamFisTip.BankaGenel.BANGENFTNO = fisTipNo
            For Each r As DataRow In Tablo(cmd, "SELECT TOP 1 * FROM " & masterName & "..BANGENFISTIP WHERE BANGENFTNO=@no", "@no", fisTipNo).Rows
                Doldur(ParamFisTip.BankaGenel, r)
            Next
        End Sub
    End Class

    Public Class ManageBanka
        Public Class IResult
            Public Property RefNo As Integer
            Public Property KarRefNo As Integer
            Public Property TopCarRefNo As Integer
            Public Property MuhRefNo As Integer
            Public Property TopKasRefNo As Integer
            Public Property EvrakNo As String
        End Class

        Private ReadOnly Cmd As SqlCommand, Master As String, Kul As String
        Private ReadOnly BOS As New Date(1900, 1, 1)
        Private ReadOnly KAYNAK As Integer = CInt(Moduller.Banka)

        Public Sub New(cmd As SqlCommand, masterName As String, kulKod As String)
            Me.Cmd = cmd : Master = masterName : Kul = kulKod
        End Sub

        ' Company tables, qualified with the company database when it is known.
        Private Function T(ad As String) As String
            Return If(String.IsNullOrEmpty(Islemler.SirketName), ad, Islemler.SirketName & ".." & ad)
        End Function
        Private Function Sayi(sql As String, ParamArray p() As Object) As Integer
            Dim o = Deger(Cmd, sql, p)
            Return If(o Is Nothing, 0, CInt(o))
        End Function
        ' The next free number of a company table's refno column.
        Private Function YeniNo(tablo As String, kolon As String) As Integer
            Return Sayi("SELECT ISNULL(MAX(" & kolon & "),0)+1 FROM " & T(tablo))
        End Function

        Public Sub InsertBanka(model As BANKA)
            Dim var = Sayi("SELECT COUNT(*) FROM " & Master & "..BANKTAN WHERE BANKNO=@BANKNO", "@BANKNO", model.BANKNO) > 0
            Yaz(Cmd, Master & "..BANKTAN", Alanlar(model), Not var, "BANKNO")
        End Sub

        Public Sub DeleteBanka(bankNo As String)
            Calistir(Cmd, "DELETE FROM " & Master & "..BANKTAN WHERE BANKNO=@BANKNO", "@BANKNO", bankNo)
        End Sub

        Public Sub DeleteBankaFis(refNo As Integer)
            For Each h In Temizle(refNo, True) : Bakiye(h) : Next
        End Sub

        Public Function InsertBankaFis(fisler As List(Of BANKAFIS)) As List(Of IResult)
            Dim sonuc As New List(Of IResult)
            For Each f In fisler
                f.BANFISTAR = f.BANFISTAR.Date   ' voucher dates are days; the lines and linked vouchers take theirs from it
                Dim tip = New ManageFisTip(Cmd, f.BANFISTIPI, Moduller.Banka, Master).ParamFisTip
                Dim eski = If(f.BANFISREFNO = 0, Nothing, Tablo(Cmd, "SELECT * FROM " & T("BANKAFIS") & " WHERE BANFISREFNO=@r", "@r", f.BANFISREFNO).Rows.Cast(Of DataRow).FirstOrDefault)
                ' An edit first removes the voucher's lines, counter lines and linked vouchers; the header rows stay.
                Dim hesaplar = If(eski Is Nothing, New List(Of String), Temizle(f.BANFISREFNO, False))
                Dim refNo = If(f.BANFISREFNO <> 0, f.BANFISREFNO, YeniNo("BANKAFIS", "BANFISREFNO"))
                Dim E = Function(c As String) If(eski Is Nothing, 0, CInt(eski(c)))
                Dim virman = tip.BankaGenel.BANGENFTKARSI = 1
                Dim karRefNo = 0
                If virman Then
                    karRefNo = E("BANFISKARREFNO")
                    If karRefNo = 0 OrElse Sayi("SELECT COUNT(*) FROM " & T("BANKAFIS") & " WHERE BANFISREFNO=@r", "@r", karRefNo) = 0 Then
                        karRefNo = Math.Max(refNo + 1, YeniNo("BANKAFIS", "BANFISREFNO"))
                    End If
                End If
                Dim evrakNo = If(String.IsNullOrWhiteSpace(f.BANFISEVRAKNO1), CStr(refNo), f.BANFISEVRAKNO1.Trim)

                ' Lines of the voucher (and, for a transfer, the mirrored lines of the counter voucher).
                Dim muhKodlari = Satirlar(f, tip, refNo, karRefNo, False)
                If virman Then Satirlar(f, tip, karRefNo, refNo, True)

                Dim topCar = BagliFis(f, refNo, evrakNo, "CARFIS", "CAR", 1, tip.BankaGenel.BANGENFTCAR = 1, tip.Banka.BANFTCARFTNO, E("BANFISTOPCARREFNO"))
                Dim topKas = BagliFis(f, refNo, evrakNo, "KASAFIS", "KAS", 2, tip.BankaGenel.BANGENFTKAS = 1, tip.Banka.BANFTKASFTNO, E("BANFISTOPKASREFNO"))
                Dim muhRef = If(tip.BankaGenel.BANGENFTMUH = 1, MuhFis(f, refNo, evrakNo, muhKodlari, E("BANFISMUHREFNO")), 0)

                ' Header(s).
                Dim d = Alanlar(f, "BANKAHAREKET")
                d("BANFISREFNO") = refNo : d("BANFISKARREFNO") = karRefNo : d("BANFISEVRAKNO1") = evrakNo
                d("BANFISTOPCARREFNO") = topCar : d("BANFISTOPKASREFNO") = topKas : d("BANFISMUHREFNO") = muhRef
                Baslik(d, eski Is Nothing)
                If virman Then
                    Dim k As New Dictionary(Of String, Object)(d)
                    k("BANFISREFNO") = karRefNo : k("BANFISKARREFNO") = refNo
                    k("BANFISTOPCARREFNO") = 0 : k("BANFISTOPKASREFNO") = 0 : k("BANFISMUHREFNO") = 0
                    For Each c In {"HESKOD", "HESADI"} : k("BANFIS" & c) = d("BANFIS" & c.Replace("HES", "HESKARSI")) : k("BANFIS" & c.Replace("HES", "HESKARSI")) = d("BANFIS" & c) : Next
                    For Each c In {"BORCTOP", "DOVBORCTOP"} : k("BANFIS" & c) = d("BANFIS" & c.Replace("BORC", "ALACAK")) : k("BANFIS" & c.Replace("BORC", "ALACAK")) = d("BANFIS" & c) : Next
                    k("BANFISGCFLAG") = Ters(f.BANFISGCFLAG)
                    Baslik(k, Sayi("SELECT COUNT(*) FROM " & T("BANKAFIS") & " WHERE BANFISREFNO=@r", "@r", karRefNo) = 0)
                End If

                ' Balances of every account the old and the new lines touch.
                hesaplar.AddRange(Tablo(Cmd, "SELECT DISTINCT BANHARHESKOD FROM " & T("BANKAHAR") & " WHERE BANHARREFNO=@r OR BANHARREFNO=@k", "@r", refNo, "@k", karRefNo).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
                For Each h In hesaplar.Distinct(StringComparer.OrdinalIgnoreCase) : Bakiye(h) : Next
                sonuc.Add(New IResult With {.RefNo = refNo, .KarRefNo = karRefNo, .TopCarRefNo = topCar, .MuhRefNo = muhRef, .TopKasRefNo = topKas, .EvrakNo = evrakNo})
            Next
            Return sonuc
        End Function

        ' A line's amount: its debit for flag 1, else its credit (whichever is filled if that one is 0).
        Private Shared Function Tutar(h As BANKAHAR) As Decimal
            Dim t = If(h.BANHARGCFLAG = GcflagMuh.Borç, h.BANHARBORC, h.BANHARALACAK)
            Return Math.Abs(If(t = 0, h.BANHARBORC + h.BANHARALACAK, t))
        End Function
        Private Shared Function Ters(flag As Integer) As Integer
            Return If(flag = 1, 2, If(flag = 2, 1, flag))
        End Function

        ' Writes a header (insert with the columns only other modules fill, or update) and its SIRKETLOG row.
        Private Sub Baslik(d As Dictionary(Of String, Object), ekle As Boolean)
            If ekle Then d("BANFISTRNREFNO") = 0 : d("BANFISTRNTIPI") = 0 : d("BANFISTRNTAR") = BOS : d("BANFISKARTDOVTOP") = 0D
            Yaz(Cmd, T("BANKAFIS"), d, ekle, "BANFISREFNO")
            Dim p = LogAnahtar(d("BANFISREFNO"))
            If Sayi("SELECT COUNT(*) FROM " & T("SIRKETLOG") & LOGWHERE, p) = 0 Then
                Calistir(Cmd, "INSERT INTO " & T("SIRKETLOG") & " (SIRLOGKYTTIPI,SIRLOGKONU,SIRLOGMODUL,SIRLOGKYTREFNO,SIRLOGKYTKODU,SIRLOGILKKULKOD,SIRLOGILKTAR,SIRLOGSONKULKOD,SIRLOGSONTAR)" &
                         " VALUES (@tip,@konu,@modul,@r,'',@kul,@tar,'',@bos)", p.Concat({"@kul", Kul, "@tar", Now, "@bos", BOS}).ToArray)
            Else
                Calistir(Cmd, "UPDATE " & T("SIRKETLOG") & " SET SIRLOGSONKULKOD=@kul,SIRLOGSONTAR=@tar" & LOGWHERE, p.Concat({"@kul", Kul, "@tar", Now}).ToArray)
            End If
        End Sub

        ' The voucher log row: SIRLOGKYTTIPI Log.Tip.Mizan, SIRLOGKONU Log.Tip.FisLog, SIRLOGMODUL Moduller.Banka, by refno.
        Private Const LOGWHERE = " WHERE SIRLOGKYTTIPI=@tip AND SIRLOGKONU=@konu AND SIRLOGMODUL=@modul AND SIRLOGKYTREFNO=@r"
        Private Function LogAnahtar(refNo As Object) As Object()
            Return {"@tip", CInt(LogTip.Mizan), "@konu", CInt(LogTip.FisLog), "@modul", KAYNAK, "@r", refNo}
        End Function

        ' Inserts the BANKAHAR lines of voucher refNo; for the counter side (karsi) on the counter account with the
        ' flags reversed. Returns, per line, the bank's and the counter ledger codes for the ledger voucher.
        Private Function Satirlar(f As BANKAFIS, tip As ManageFisTip.FisTipleri, refNo As Integer, karRefNo As Integer, karsi As Boolean) As List(Of String())
            Dim muh As New List(Of String())
            Dim sira = 0
            For Each h In f.BANKAHAREKET
                sira += 1
                Dim d = Alanlar(h, "BANHARBORC", "BANHARALACAK")
                Dim tutar = ManageBanka.Tutar(h)
                d("BANHARREFNO") = refNo : d("BANHARSIRANO") = sira : d("BANHARTUTAR") = tutar
                d("BANHARTIPI") = f.BANFISTIPI : d("BANHARKAYNAK") = f.BANFISKAYNAK : d("BANHARKAYONC") = f.BANFISKAYONC
                If h.BANHARTAR.Year <= 1900 Then d("BANHARTAR") = f.BANFISTAR
                d("BANHARDOVTUTAR") = If(d("BANHARDOVKOD").ToString.Trim <> "" AndAlso h.BANHARDOVKUR <> 0, Math.Round(tutar / h.BANHARDOVKUR, 5), 0D)
                If String.IsNullOrWhiteSpace(h.BANHARHESKOD) Then d("BANHARHESKOD") = If(f.BANFISHESKOD, "") : d("BANHARHESADI") = If(f.BANFISHESADI, "")
                If tip.BankaGenel.BANGENFTKARSI = 1 Then d("BANHARHESKARSIKOD") = If(f.BANFISHESKARSIKOD, "") : d("BANHARHESKARSIADI") = If(f.BANFISHESKARSIADI, "")
                If karsi Then
                    d("BANHARGCFLAG") = Ters(h.BANHARGCFLAG)
                    d("BANHARHESKOD") = d("BANHARHESKARSIKOD") : d("BANHARHESADI") = d("BANHARHESKARSIADI")
                    d("BANHARHESKARSIKOD") = If(f.BANFISHESKOD, "") : d("BANHARHESKARSIADI") = If(f.BANFISHESADI, "")
                End If
                ' The line's ledger code: its own, else the counter bank's, the customer's or the cash box's.
                Dim karMuh = If(h.BANHARKARMUHKOD, "").Trim
                If karMuh = "" AndAlso tip.BankaGenel.BANGENFTMUH = 1 Then
                    If tip.BankaGenel.BANGENFTKARSI = 1 Then
                        karMuh = MuhKod("SELECT TOP 1 BANHESMUHKODU FROM " & T("BANKHESAP") & " WHERE BANHESKOD=@k", d("BANHARHESKARSIKOD"))
                    ElseIf h.BANHARKARTIP = 1 Then
                        karMuh = MuhKod("SELECT TOP 1 CASE WHEN CARMUHKODU='' THEN CAREKCHAR1 ELSE CARMUHKODU END FROM " & T("CARKART") & " WHERE CARKOD=@k", h.BANHARKARKOD)
                    ElseIf h.BANHARKARTIP = 2 Then
                        karMuh = MuhKod("SELECT TOP 1 KASMUHKODU FROM " & T("KASAKART") & " WHERE KASKOD=@k", h.BANHARKARKOD)
                    End If
                End If
                d("BANHAREKCHAR1") = karMuh
                Yaz(Cmd, T("BANKAHAR"), d, True, "")
                If Not karsi AndAlso tip.BankaGenel.BANGENFTMUH = 1 Then
                    muh.Add({MuhKod("SELECT TOP 1 BANHESMUHKODU FROM " & T("BANKHESAP") & " WHERE BANHESKOD=@k", d("BANHARHESKOD")), karMuh, d("BANHARGCFLAG").ToString, d("BANHARTUTAR").ToString, d("BANHARACIKLAMA").ToString})
                End If
            Next
            Return muh
        End Function

        Private Function MuhKod(sql As String, kod As Object) As String
            If kod Is Nothing OrElse kod.ToString.Trim = "" Then Return ""
            Return If(Deger(Cmd, sql, "@k", kod.ToString.Trim), "").ToString.Trim
        End Function

        ' One customer (CARFIS) or cash (KASAFIS) voucher per line of card type kartTip, when the type links them and its
        ' customer/cash voucher type exists. They share a top refno: the refno of the first of them (the previous top when
        ' the bank voucher is edited). Returns the top refno.
        Private Function BagliFis(f As BANKAFIS, refNo As Integer, evrakNo As String, tablo As String, onek As String,
                                  kartTip As Integer, bagli As Boolean, fisTip As Integer, eskiTop As Integer) As Integer
            If Not bagli OrElse fisTip = 0 OrElse Sayi("SELECT COUNT(*) FROM " & T(onek & "FISTIP") & " WHERE " & onek & "FTNO=@t", "@t", fisTip) = 0 Then Return 0
            Dim top = 0
            Dim p = onek & "FIS"
            For Each h In f.BANKAHAREKET.Where(Function(x) x.BANHARKARTIP = kartTip AndAlso Not String.IsNullOrWhiteSpace(x.BANHARKARKOD))
                Dim no = If(top = 0 AndAlso eskiTop <> 0, eskiTop, YeniNo(tablo, p & "REFNO"))
                If top = 0 Then top = no
                Yaz(Cmd, T(tablo), New Dictionary(Of String, Object) From {
                    {p & "REFNO", no}, {p & "TOPREFNO", top}, {p & "TIPI", fisTip}, {p & "TAR", If(h.BANHARTAR.Year <= 1900, f.BANFISTAR, h.BANHARTAR)},
                    {onek & "FIS" & onek & "KOD", h.BANHARKARKOD.Trim}, {p & "GCFLAG", Ters(h.BANHARGCFLAG)}, {p & "TUTAR", Tutar(h)},
                    {p & "DOVKOD", If(h.BANHARDOVKOD, "")}, {p & "ACIKLAMA", If(h.BANHARACIKLAMA, "")}, {p & "EVRAKNO", If(String.IsNullOrWhiteSpace(h.BANHAREVRAKNO), evrakNo, h.BANHAREVRAKNO)},
                    {p & "KAYNAK", KAYNAK}, {p & "KAYREFNO", refNo}}, True, "")
            Next
            Return top
        End Function

        ' Ledger voucher: per line the bank's ledger account on the line's side and the counter account opposite.
        Private Function MuhFis(f As BANKAFIS, refNo As Integer, evrakNo As String, satirlar As List(Of String()), eskiNo As Integer) As Integer
            Dim tamam = satirlar.Where(Function(s) s(0) <> "" AndAlso s(1) <> "").ToList
            If tamam.Count = 0 Then Return 0
            Dim no = If(eskiNo <> 0, eskiNo, YeniNo("MUHFIS", "MUHFISREFNO"))
            Dim sira = 0, borc = 0D
            For Each s In tamam
                For Each taraf In {0, 1}
                    sira += 1
                    Dim flag = If(taraf = 0, CInt(s(2)), Ters(CInt(s(2))))
                    If flag = GcflagMuh.Borç Then borc += CDec(s(3))
                    Yaz(Cmd, T("MUHHAR"), New Dictionary(Of String, Object) From {{"MUHHARREFNO", no}, {"MUHHARSIRANO", sira}, {"MUHHARMUHKOD", s(taraf)},
                        {"MUHHARGCFLAG", flag}, {"MUHHARTUTAR", CDec(s(3))}, {"MUHHARACIKLAMA", s(4)}, {"MUHHARTAR", f.BANFISTAR}}, True, "")
                Next
            Next
            Yaz(Cmd, T("MUHFIS"), New Dictionary(Of String, Object) From {{"MUHFISREFNO", no}, {"MUHFISTAR", f.BANFISTAR}, {"MUHFISACIKLAMA", If(f.BANFISACIKLAMA1, "")},
                {"MUHFISEVRAKNO", evrakNo}, {"MUHFISKAYNAK", KAYNAK}, {"MUHFISKAYREFNO", refNo}, {"MUHFISBORCTOP", borc}, {"MUHFISALACAKTOP", borc}}, True, "")
            Return no
        End Function

        ' Removes the lines of a voucher and of its transfer counterpart, their linked customer, cash and ledger
        ' vouchers and, with baslikDa, the headers and their log rows. Returns the bank accounts the lines touched.
        Private Function Temizle(refNo As Integer, baslikDa As Boolean) As List(Of String)
            Dim fisler = Tablo(Cmd, "SELECT BANFISREFNO,BANFISKARREFNO,BANFISTOPCARREFNO,BANFISTOPKASREFNO,BANFISMUHREFNO FROM " & T("BANKAFIS") &
                               " WHERE BANFISREFNO=@r OR (BANFISKARREFNO=@r AND BANFISKARREFNO<>0)", "@r", refNo)
            Dim refler = fisler.Rows.Cast(Of DataRow).SelectMany(Function(r) {CInt(r(0)), CInt(r(1))}).Where(Function(x) x <> 0).Append(refNo).Distinct.ToList
            Dim hesaplar As New List(Of String)
            For Each r In refler
                hesaplar.AddRange(Tablo(Cmd, "SELECT DISTINCT BANHARHESKOD FROM " & T("BANKAHAR") & " WHERE BANHARREFNO=@r", "@r", r).Rows.Cast(Of DataRow).Select(Function(x) x(0).ToString))
                Calistir(Cmd, "DELETE FROM " & T("BANKAHAR") & " WHERE BANHARREFNO=@r", "@r", r)
                If baslikDa Then
                    Calistir(Cmd, "DELETE FROM " & T("BANKAFIS") & " WHERE BANFISREFNO=@r", "@r", r)
                    Calistir(Cmd, "DELETE FROM " & T("SIRKETLOG") & LOGWHERE, LogAnahtar(r))
                End If
            Next
            For Each r As DataRow In fisler.Rows
                If CInt(r(2)) <> 0 Then Calistir(Cmd, "DELETE FROM " & T("CARFIS") & " WHERE CARFISTOPREFNO=@t", "@t", CInt(r(2)))
                If CInt(r(3)) <> 0 Then Calistir(Cmd, "DELETE FROM " & T("KASAFIS") & " WHERE KASFISTOPREFNO=@t", "@t", CInt(r(3)))
                If CInt(r(4)) <> 0 Then
                    Calistir(Cmd, "DELETE FROM " & T("MUHHAR") & " WHERE MUHHARREFNO=@t", "@t", CInt(r(4)))
                    Calistir(Cmd, "DELETE FROM " & T("MUHFIS") & " WHERE MUHFISREFNO=@t", "@t", CInt(r(4)))
                End If
            Next
            Return hesaplar
        End Function

        ' Rebuilds an account's balance buckets from its lines: 1 local amounts, 2 foreign amounts per currency,
        ' 3 movement counts; and its BANHESBAKIYE.
        Private Sub Bakiye(hesap As String)
            If hesap.Trim = "" Then Exit Sub
            Dim b = "SUM(CASE WHEN BANHARGCFLAG=1 THEN {0} ELSE 0 END),SUM(CASE WHEN BANHARGCFLAG=2 THEN {0} ELSE 0 END) FROM " & T("BANKAHAR") & " WHERE BANHARHESKOD=@k"
            Dim ins = "INSERT INTO " & T("BANKHESMIZDEGER") & " (BANHESKOD,BANHESRAKTIP,BANHESDOVKOD,BANHESBORC,BANHESALACAK) SELECT BANHARHESKOD,"
            Calistir(Cmd, "DELETE FROM " & T("BANKHESMIZDEGER") & " WHERE BANHESKOD=@k", "@k", hesap)
            Calistir(Cmd, ins & "1,''," & String.Format(b, "BANHARTUTAR") & " GROUP BY BANHARHESKOD", "@k", hesap)
            Calistir(Cmd, ins & "2,BANHARDOVKOD," & String.Format(b, "ISNULL(BANHARDOVTUTAR,0)") & " AND BANHARDOVKOD<>'' GROUP BY BANHARHESKOD,BANHARDOVKOD", "@k", hesap)
            Calistir(Cmd, ins & "3,''," & String.Format(b, "1") & " GROUP BY BANHARHESKOD", "@k", hesap)
            Calistir(Cmd, "UPDATE " & T("BANKHESAP") & " SET BANHESBAKIYE=ISNULL((SELECT SUM(CASE WHEN BANHARGCFLAG=1 THEN BANHARTUTAR ELSE 0-BANHARTUTAR END) FROM " &
                     T("BANKAHAR") & " WHERE BANHARHESKOD=@k),0) WHERE BANHESKOD=@k", "@k", hesap)
        End Sub
    End Class
End Namespace
