' Stand-in for the vendor library ObredexForms: grid export and import (CSV), record info, voucher print.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Obredex.Enums
Imports ObredexForms.Ic

Namespace ObredexForms.Ic
    ''' <summary>A file box with a browse button and one action button, over a grid view; the CSV helpers of export and import.</summary>
    Public Class FrmDosya
        Inherits DevExpress.XtraEditors.XtraForm
        ''' <summary>The file; it starts with the last file used, so a test may set SonDosya before the caller opens the form.</summary>
        Public ReadOnly txtDosya As New DevExpress.XtraEditors.TextEdit With {.Dock = DockStyle.Fill}
        Public ReadOnly btnIslem As New Button With {.Dock = DockStyle.Right, .Width = 90}
        Public Shared SonDosya As String = ""
        Protected ReadOnly View As GridView

        Public Sub New(view As GridView, baslik As String, islem As String, kaydet As Boolean)
            Me.View = view
            Text = baslik
            btnIslem.Text = islem
            Dim b As New Button With {.Text = "...", .Dock = DockStyle.Right, .Width = 30}
            Controls.Add(txtDosya)
            Controls.Add(b)
            Controls.Add(btnIslem)
            Size = New Size(560, 70)
            StartPosition = FormStartPosition.CenterScreen
            txtDosya.Text = SonDosya
            AddHandler b.Click, Sub() Gozat(kaydet)
        End Sub

        Private Sub Gozat(kaydet As Boolean)
            Dim d As FileDialog = If(kaydet, CType(New SaveFileDialog With {.FileName = Text & ".csv"}, FileDialog), New OpenFileDialog)
            d.Filter = "CSV (*.csv)|*.csv|Tüm dosyalar|*.*"
            If d.ShowDialog(Me) = DialogResult.OK Then txtDosya.Text = d.FileName
        End Sub

        ''' <summary>Visible columns in display order.</summary>
        Protected Function Kolonlar() As List(Of GridColumn)
            Return View.Columns.Cast(Of GridColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList
        End Function

        Protected Shared Function Baslik(c As GridColumn) As String
            Return If(String.IsNullOrEmpty(c.Caption), c.FieldName, c.Caption)
        End Function

        ''' <summary>Cell text in the current culture (as the grid reads it back); empty for null and for the "no date" 01.01.1900.</summary>
        Protected Shared Function Yazi(o As Object) As String
            If o Is Nothing OrElse IsDBNull(o) Then Return ""
            If TypeOf o Is Date Then
                Dim d = CDate(o)
                Return If(d.Year <= 1900, "", d.ToString(If(d.TimeOfDay.Ticks = 0, "d", "g")))
            End If
            Return o.ToString.Trim
        End Function

        ''' <summary>Splits CSV text (separator ;, fields in double quotes may hold ; quotes and line breaks) into rows.</summary>
        Protected Shared Function CsvOku(metin As String) As List(Of List(Of String))
            Dim satirlar As New List(Of List(Of String)), satir As New List(Of String), alan As New StringBuilder, tirnak = False
            Dim i = 0
            While i < metin.Length
                Dim ch = metin(i)
                If tirnak Then
                    If ch = """"c AndAlso i + 1 < metin.Length AndAlso metin(i + 1) = """"c Then
                        alan.Append(ch) : i += 1
                    ElseIf ch = """"c Then
                        tirnak = False
                    Else
                        alan.Append(ch)
                    End If
                ElseIf ch = """"c Then
                    tirnak = True
                ElseIf ch = ";"c Then
                    satir.Add(alan.ToString) : alan.Clear()
                ElseIf ch = ControlChars.Lf OrElse ch = ControlChars.Cr Then
                    If ch = ControlChars.Cr AndAlso i + 1 < metin.Length AndAlso metin(i + 1) = ControlChars.Lf Then i += 1
                    satir.Add(alan.ToString) : alan.Clear()
                    satirlar.Add(satir) : satir = New List(Of String)
                Else
                    alan.Append(ch)
                End If
                i += 1
            End While
            If alan.Length > 0 OrElse satir.Count > 0 Then satir.Add(alan.ToString) : satirlar.Add(satir)
            Return satirlar
        End Function

        Protected Shared Function CsvAlan(s As String) As String
            Return If(s.IndexOfAny({";"c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0, """" & s.Replace("""", """""") & """", s)
        End Function

        ''' <summary>The file box's path, asking for one when it is empty; "" when the user cancels.</summary>
        Protected Function Dosya(kaydet As Boolean) As String
            If txtDosya.Text.Trim = "" Then Gozat(kaydet)
            SonDosya = txtDosya.Text.Trim
            Return SonDosya
        End Function
    End Class
End Namespace

Namespace ObredexForms
    ''' <summary>Writes the grid's visible columns and non-empty rows to a CSV file (separator ;, UTF-8) that Excel opens.</summary>
    Public Class FrmExport
        Inherits FrmDosya
        Public Sub New(view As GridView, baslik As String)
            MyBase.New(view, baslik, "Dışa Aktar", True)
            AddHandler btnIslem.Click, Sub() Aktar()
        End Sub

        ''' <summary>Writes the file named in txtDosya (asks when empty) and closes with OK.</summary>
        Public Sub Aktar()
            Try
                Dim yol = Dosya(True)
                If yol = "" Then Exit Sub
                Dim cols = Kolonlar(), sb As New StringBuilder
                sb.AppendLine(String.Join(";", cols.Select(Function(c) CsvAlan(Baslik(c)))))
                For i = 0 To View.DataRowCount - 1
                    Dim r = i, degerler = cols.Select(Function(c) Yazi(View.GetRowCellValue(r, c.FieldName))).ToList
                    If degerler.Any(Function(d) d <> "") Then sb.AppendLine(String.Join(";", degerler.Select(AddressOf CsvAlan)))
                Next
                File.WriteAllText(yol, sb.ToString, New UTF8Encoding(True))
                DialogResult = DialogResult.OK
            Catch ex As Exception
                Veri.Hata(Me, ex)
            End Try
        End Sub
    End Class

    ''' <summary>Reads such a CSV file into the grid: header cells name columns by caption or field name; each line fills the first empty row, or a new one,
    ''' focused and through the view, as the user's entry does, so that the view's change handlers see the row.</summary>
    Public Class FrmImports
        Inherits FrmDosya
        Public Sub New(view As GridView, modul As Moduller)
            MyBase.New(view, "Dışarıdan Al", "İçeri Al", False)
            AddHandler btnIslem.Click, Sub() Al()
        End Sub

        ''' <summary>Reads the file named in txtDosya (asks when empty) into the grid and closes with OK.</summary>
        Public Sub Al()
            Try
                Dim yol = Dosya(False)
                If yol = "" Then Exit Sub
                Dim satirlar = CsvOku(File.ReadAllText(yol, Encoding.UTF8))
                If satirlar.Count = 0 Then Exit Sub
                Dim tum = View.Columns.Cast(Of GridColumn).ToList
                Dim cols = satirlar(0).Select(Function(b) tum.FirstOrDefault(Function(c) String.Equals(Baslik(c), b.Trim, StringComparison.OrdinalIgnoreCase) OrElse
                                                                                   String.Equals(c.FieldName, b.Trim, StringComparison.OrdinalIgnoreCase))).ToList
                Dim dolu = cols.Where(Function(c) c IsNot Nothing).ToList
                For Each satir In satirlar.Skip(1)
                    If satir.All(Function(s) s.Trim = "") Then Continue For
                    Dim h = -1
                    For i = 0 To View.DataRowCount - 1
                        Dim r = i
                        If dolu.All(Function(c) Yazi(View.GetRowCellValue(r, c.FieldName)) = "") Then h = i : Exit For
                    Next
                    If h < 0 Then View.AddNewRow() Else View.FocusedRowHandle = h
                    For k = 0 To Math.Min(satir.Count, cols.Count) - 1
                        If cols(k) IsNot Nothing AndAlso satir(k).Trim <> "" Then View.SetFocusedRowCellValue(cols(k).FieldName, satir(k).Trim)
                    Next
                Next
                DialogResult = DialogResult.OK
            Catch ex As Exception
                Veri.Hata(Me, ex)
            End Try
        End Sub
    End Class

    ''' <summary>Who created and who last changed a record, and when (SIRKETLOG), by refno for vouchers or by code for cards.</summary>
    Public Class FrmKayitBilgi
        Inherits FrmIzgara
        Public Sub New(modul As Moduller, refNo As Integer, kod As String)
            Text = "Kayıt Bilgisi"
            ' A bank voucher's log row is written under the bank module.
            If modul = Moduller.BankaFis OrElse modul = Moduller.BankaFisi Then modul = Moduller.Banka
            Goster("SELECT SIRLOGILKKULKOD AS EKLEYEN, SIRLOGILKTAR AS EKLEMETARIHI, SIRLOGSONKULKOD AS GUNCELLEYEN, SIRLOGSONTAR AS GUNCELLEMETARIHI FROM " &
                   Veri.S & "SIRKETLOG WHERE SIRLOGMODUL=@p0 AND " & If(refNo <> 0, "SIRLOGKYTREFNO=@p1", "SIRLOGKYTKODU=@p1"), CInt(modul), If(refNo <> 0, CObj(refNo), kod))
            Size = New Size(600, 160)
        End Sub
    End Class

    ''' <summary>Print of a bank voucher (header and lines by refno) through a print preview.</summary>
    Public Class FrmListDizaynTip
        Inherits DevExpress.XtraEditors.XtraForm
        Public ReadOnly lstDizayn As New ListBox With {.Dock = DockStyle.Fill}
        Public ReadOnly btnOnizle As New Button With {.Text = "Önizle / Yazdır", .Dock = DockStyle.Bottom}
        Private ReadOnly RefNo As String

        Public Sub New(modul As Design.Moduller, refNo As String, s2 As String, s3 As String)
            Me.RefNo = refNo
            Text = "Dizayn Seçimi"
            lstDizayn.Items.Add("Banka Fişi")
            lstDizayn.SelectedIndex = 0
            Controls.Add(lstDizayn)
            Controls.Add(btnOnizle)
            Size = New Size(320, 220)
            StartPosition = FormStartPosition.CenterScreen
            AddHandler btnOnizle.Click, Sub() Onizle()
            AddHandler lstDizayn.DoubleClick, Sub() Onizle()
        End Sub

        ''' <summary>The printed text: voucher header, one line per voucher line, totals.</summary>
        Public Function Satirlar() As List(Of String)
            Dim l As New List(Of String)
            Dim f = Veri.Tablo("SELECT * FROM " & Veri.S & "BANKAFIS WHERE BANFISREFNO=@p0", RefNo)
            If f.Rows.Count = 0 Then Return l
            Dim h = f.Rows(0)
            Dim y = Function(r As DataRow, k As String) If(IsDBNull(r(k)), "", If(TypeOf r(k) Is Date, CDate(r(k)).ToString("dd.MM.yyyy"), r(k).ToString.Trim))
            l.Add("BANKA FİŞİ".PadRight(60) & "Ref No: " & y(h, "BANFISREFNO"))
            l.Add("Tarih: " & y(h, "BANFISTAR") & "   Evrak No: " & y(h, "BANFISEVRAKNO1"))
            l.Add("Hesap: " & y(h, "BANFISHESKOD") & " - " & y(h, "BANFISHESADI"))
            l.Add("Açıklama: " & y(h, "BANFISACIKLAMA1") & " " & y(h, "BANFISACIKLAMA2") & " " & y(h, "BANFISACIKLAMA3"))
            l.Add(New String("-"c, 110))
            l.Add("Tarih".PadRight(11) & "Açıklama".PadRight(30) & "Kart".PadRight(12) & "Ünvan".PadRight(25) & "Borç".PadLeft(14) & "Alacak".PadLeft(14) & " Döviz")
            For Each r As DataRow In Veri.Tablo("SELECT * FROM " & Veri.S & "BANKAHAR WHERE BANHARREFNO=@p0 ORDER BY BANHARSIRANO", RefNo).Rows
                Dim tutar = If(IsDBNull(r("BANHARTUTAR")), 0D, CDec(r("BANHARTUTAR"))), borc = y(r, "BANHARGCFLAG") = "1"
                l.Add(y(r, "BANHARTAR").PadRight(11) & Kes(y(r, "BANHARACIKLAMA"), 29) & Kes(y(r, "BANHARKARKOD"), 11) & Kes(y(r, "BANHARKARUNVAN"), 24) &
                      If(borc, tutar.ToString("n2"), "").PadLeft(14) & If(borc, "", tutar.ToString("n2")).PadLeft(14) & " " & y(r, "BANHARDOVKOD"))
            Next
            l.Add(New String("-"c, 110))
            l.Add("Toplam".PadRight(78) & CDec(If(IsDBNull(h("BANFISBORCTOP")), 0, h("BANFISBORCTOP"))).ToString("n2").PadLeft(14) &
                  CDec(If(IsDBNull(h("BANFISALACAKTOP")), 0, h("BANFISALACAKTOP"))).ToString("n2").PadLeft(14))
            Return l
        End Function

        Private Shared Function Kes(s As String, n As Integer) As String
            Return If(s.Length > n, s.Substring(0, n), s).PadRight(n + 1)
        End Function

        ''' <summary>Shows the voucher in a print preview, from which it can be printed.</summary>
        Public Sub Onizle()
            Try
                Dim l = Satirlar()
                If l.Count = 0 Then
                    MessageBox.Show("Fiş bulunamadı: " & RefNo, Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                Dim yazi As New Font(FontFamily.GenericMonospace, 8), sira = 0
                ' Draws the next page's lines into r; True while lines are left.
                Dim ciz = Function(g As Graphics, r As Rectangle) As Boolean
                              Dim yy = r.Top
                              While sira < l.Count AndAlso yy + yazi.Height <= r.Bottom
                                  g.DrawString(l(sira), yazi, Brushes.Black, r.Left, yy)
                                  yy += yazi.Height : sira += 1
                              End While
                              Return sira < l.Count
                          End Function
                Dim doc As New PrintDocument With {.DocumentName = "Banka Fişi " & RefNo}
                doc.DefaultPageSettings.Landscape = True
                AddHandler doc.BeginPrint, Sub() sira = 0
                AddHandler doc.PrintPage, Sub(s, e) e.HasMorePages = ciz(e.Graphics, e.MarginBounds)
                If doc.PrinterSettings.IsValid Then
                    Using p As New PrintPreviewDialog With {.Document = doc, .Width = 1000, .Height = 700}
                        p.ShowDialog(Me)
                    End Using
                Else
                    ' Without an installed printer the print preview cannot run: the pages are drawn on images instead.
                    Dim f As New Form With {.Text = "Baskı Önizleme - " & doc.DocumentName, .Size = New Size(1000, 700)}
                    Dim fl As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
                    f.Controls.Add(fl)
                    Dim devam = True
                    While devam
                        Dim b As New Bitmap(1100, 850)
                        Using g = Graphics.FromImage(b)
                            g.Clear(Color.White)
                            devam = ciz(g, New Rectangle(50, 50, 1000, 750))
                        End Using
                        fl.Controls.Add(New PictureBox With {.Image = b, .SizeMode = PictureBoxSizeMode.AutoSize})
                    End While
                    f.ShowDialog(Me)
                End If
            Catch ex As Exception
                Veri.Hata(Me, ex)
            End Try
        End Sub
    End Class
End Namespace
