' Stand-in for the vendor libraries ObredexForms, ObredexCariForms, ObredexKasaForms, ObredexMuhasebeForms: shared bases of their forms.
Imports System.Data.SqlClient
Imports System.Globalization
Imports ObredexCommon

Namespace ObredexForms.Ic
    ''' <summary>Runs T-SQL on a private connection cloned from Islemler.Command; values go as parameters @p0, @p1, ... (sent as text).</summary>
    Friend NotInheritable Class Veri
        Shared ReadOnly Property M As String
            Get
                Return Islemler.MasterName & ".."
            End Get
        End Property
        Shared ReadOnly Property S As String
            Get
                Return Islemler.SirketName & ".."
            End Get
        End Property

        Private Shared Function Komut(sql As String, p() As Object) As SqlCommand
            Dim cmd As New SqlCommand(sql, New SqlConnection(Islemler.Command.Connection.ConnectionString))
            For i = 0 To p.Length - 1
                Dim v = p(i)
                If TypeOf v Is Date Then v = CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                If TypeOf v Is IFormattable Then v = CType(v, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture)
                cmd.Parameters.AddWithValue("@p" & i, If(v, ""))
            Next
            Return cmd
        End Function

        Shared Function Tablo(sql As String, ParamArray p() As Object) As DataTable
            Using cmd = Komut(sql, p), bag = cmd.Connection
                Dim dt As New DataTable, a As New SqlDataAdapter(cmd)
                a.Fill(dt)
                Return dt
            End Using
        End Function

        Shared Function Calistir(sql As String, ParamArray p() As Object) As Integer
            Using cmd = Komut(sql, p), bag = cmd.Connection
                bag.Open()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Shared Sub Hata(f As Form, ex As Exception)
            MessageBox.Show(ex.Message, f.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        ''' <summary>Fills the same-named public properties of a new T from the row's columns (names compared case-insensitively).</summary>
        Shared Function Yap(Of T As New)(r As DataRow) As T
            Dim o As New T
            For Each p In GetType(T).GetProperties()
                If r.Table.Columns.Contains(p.Name) AndAlso Not IsDBNull(r(p.Name)) Then
                    Dim v = System.Convert.ChangeType(r(p.Name), p.PropertyType)
                    p.SetValue(o, If(TypeOf v Is String, CStr(v).Trim, v), Nothing)
                End If
            Next
            Return o
        End Function
    End Class

    ''' <summary>A read-only grid form; Esc closes it.</summary>
    Public Class FrmIzgara
        Inherits DevExpress.XtraEditors.XtraForm
        Public ReadOnly dgvListe As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}

        Public Sub New()
            Size = New Size(900, 500)
            StartPosition = FormStartPosition.CenterScreen
            Controls.Add(dgvListe)
        End Sub

        ''' <summary>Shows the rows of sql (parameters @p0...); an error is shown in a message box.</summary>
        Protected Sub Goster(sql As String, ParamArray p() As Object)
            Try
                dgvListe.DataSource = Veri.Tablo(sql, p)
            Catch ex As Exception
                Veri.Hata(Me, ex)
            End Try
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            If keyData = Keys.Escape Then
                Close()
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
    End Class

    ''' <summary>
    ''' Picker: a search box over a grid. Every change of the search text lists again (each * is a wildcard);
    ''' Enter or a double-click puts the current row into Result and returns OK; Down moves from the box into the grid.
    ''' </summary>
    Public MustInherit Class FrmSecim
        Inherits FrmIzgara
        Public WithEvents txtAra As New DevExpress.XtraEditors.TextEdit With {.Dock = DockStyle.Top}
        ''' <summary>Select statement; @p0 is the search pattern, Ek holds @p1...</summary>
        Protected Sorgu As String
        Protected Ek As Object() = {}

        Public Sub New()
            Controls.Add(txtAra)
            AddHandler dgvListe.DoubleClick, Sub() Sec()
            AddHandler Load, Sub()
                                 Liste()
                                 txtAra.Focus()
                             End Sub
        End Sub

        Public Sub Liste()
            Dim ara = "%" & txtAra.Text.Trim.Replace("*", "%").ToUpperInvariant & "%"
            Goster(Sorgu, New Object() {ara}.Concat(Ek).ToArray)
        End Sub

        ''' <summary>Takes the current grid row into Result and closes with OK.</summary>
        Public Sub Sec()
            Dim r = dgvListe.CurrentRow
            If r Is Nothing OrElse r.Index < 0 Then Exit Sub
            Ekle(CType(r.DataBoundItem, DataRowView).Row)
            DialogResult = DialogResult.OK
        End Sub

        Protected MustOverride Sub Ekle(r As DataRow)

        Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
            If IsHandleCreated Then Liste()
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            If keyData = Keys.Enter Then
                Sec()
                Return True
            ElseIf keyData = Keys.Down AndAlso txtAra.ContainsFocus Then
                dgvListe.Focus()
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
    End Class

    ''' <summary>A picker whose Result gets the picked row as a T (columns fill the same-named properties).</summary>
    Public MustInherit Class FrmSecim(Of T As New)
        Inherits FrmSecim
        Public Result As New List(Of T)
        Protected Overrides Sub Ekle(r As DataRow)
            Result.Add(Veri.Yap(Of T)(r))
        End Sub
    End Class

    ''' <summary>Card of one table row: a text box per column, Kaydet inserts or updates the row by its key (first column).</summary>
    Public Class FrmKart
        Inherits DevExpress.XtraEditors.XtraForm
        Private ReadOnly Tablo As String, Kolonlar As String()
        ''' <summary>Text box per column name.</summary>
        Public ReadOnly Kutular As New Dictionary(Of String, DevExpress.XtraEditors.TextEdit)(StringComparer.OrdinalIgnoreCase)
        Public ReadOnly btnKaydet As New Button With {.Text = "Kaydet", .Dock = DockStyle.Bottom}
        Public ReadOnly durum As New Label With {.Dock = DockStyle.Bottom, .Text = "Yeni Kart"}
        Private ReadOnly Varsayilan As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>alanlar: column, caption, default value (for a new card) triples.</summary>
        Public Sub New(baslik As String, tablo As String, ParamArray alanlar() As String)
            Text = baslik
            Me.Tablo = tablo
            Kolonlar = Enumerable.Range(0, alanlar.Length \ 3).Select(Function(i) alanlar(3 * i)).ToArray
            Dim tl As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .AutoScroll = True}
            For i = 0 To Kolonlar.Length - 1
                Dim t As New DevExpress.XtraEditors.TextEdit With {.Width = 300}
                Kutular(Kolonlar(i)) = t
                Varsayilan(Kolonlar(i)) = alanlar(3 * i + 2)
                tl.Controls.Add(New Label With {.Text = alanlar(3 * i + 1), .AutoSize = True}, 0, i)
                tl.Controls.Add(t, 1, i)
            Next
            Controls.Add(tl)
            Controls.Add(durum)
            Controls.Add(btnKaydet)
            Size = New Size(460, 90 + 30 * Kolonlar.Length)
            StartPosition = FormStartPosition.CenterScreen
            AddHandler btnKaydet.Click, Sub() Kaydet()
        End Sub

        Protected Sub Yeni()
            For Each k In Kolonlar
                Kutular(k).Text = Varsayilan(k)
            Next
            Kutular(Kolonlar(0)).ReadOnly = False
            durum.Text = "Yeni Kart"
        End Sub

        Protected Sub Eski(kod As String)
            Yeni()
            Kutular(Kolonlar(0)).Text = kod
            Dim dt = Veri.Tablo("SELECT " & String.Join(",", Kolonlar) & " FROM " & Veri.S & Tablo & " WHERE " & Kolonlar(0) & "=@p0", kod)
            If dt.Rows.Count = 0 Then Exit Sub
            For Each k In Kolonlar
                Kutular(k).Text = If(IsDBNull(dt.Rows(0)(k)), "", dt.Rows(0)(k).ToString.Trim)
            Next
            Kutular(Kolonlar(0)).ReadOnly = True
            durum.Text = "Eski Kart"
        End Sub

        ''' <summary>Inserts the card or updates the existing row with the same code.</summary>
        Public Sub Kaydet()
            Try
                Dim v = Kolonlar.Select(Function(k) CObj(Kutular(k).Text.Trim)).ToArray
                If CStr(v(0)) = "" Then
                    MessageBox.Show("Kod boş olamaz.", Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                Dim varmi = Veri.Tablo("SELECT COUNT(*) FROM " & Veri.S & Tablo & " WHERE " & Kolonlar(0) & "=@p0", v(0)).Rows(0)(0)
                If CInt(varmi) > 0 Then
                    Veri.Calistir("UPDATE " & Veri.S & Tablo & " SET " & String.Join(",", Kolonlar.Skip(1).Select(Function(k, i) k & "=@p" & (i + 1))) &
                                  " WHERE " & Kolonlar(0) & "=@p0", v)
                Else
                    Veri.Calistir("INSERT INTO " & Veri.S & Tablo & " (" & String.Join(",", Kolonlar) & ") VALUES (" &
                                  String.Join(",", Kolonlar.Select(Function(k, i) "@p" & i)) & ")", v)
                End If
                Kutular(Kolonlar(0)).ReadOnly = True
                durum.Text = "Eski Kart"
            Catch ex As Exception
                Veri.Hata(Me, ex)
            End Try
        End Sub
    End Class
End Namespace
