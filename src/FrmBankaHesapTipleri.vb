' Implements a lookup dialog for bank account types that lists code and name pairs from the
' BANKHESTIP table of the company database named by SirketName. Loading restores the grid layout
' and then fills the grid through listele, which reruns on every change to the search box.
' Double-click or Enter copies the focused row's code into the calling form's txtbanheshesaptip
' box and closes the dialog, and Escape closes it without choosing. All queries share the single
' Baglan connection, which each call opens and closes again.
Imports DevExpress.Data.Mask
Imports System.Data.SqlClient
Imports ObredexCommon.Islemler
Imports DevExpress.XtraEditors
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views

Public Class FrmBankaHesapTipleri
#Region "Form New"

    Dim nesne As Object
    Dim frm As FrmBankaHesap
    ''' <summary>
    ''' listele closes this connection if it is open before reopening it, and closes it after the
    ''' query or on error.
    ''' </summary>
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Dim Msg As New Messages

    Sub New(ByVal fnesne As Object, ByVal ffrm As FrmBankaHesap)
        InitializeComponent()
        Me.nesne = fnesne
        Me.frm = ffrm


    End Sub
#End Region

#Region "Form Load"
    Private Sub FrmBankaHesapTipleri_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Layout errors have their own Try, so a failed restore still lets the list load.
        Try
            Dim cls As New SaveRestore(LayoutPath, KulKod)
            cls.EventObject(GridViewBankaHesapTipleri, Me.Name)
            Dim GW As New Grid(GridViewBankaHesapTipleri)
            GW.ListeAyar(50, True)

            GridViewBankaHesapTipleri.ClearColumnsFilter()
        Catch ex As Exception
        End Try
        Try

            listele()
        Catch ex As Exception
        End Try


    End Sub
#End Region
#Region "Banka HesapTipleri l,S,G Yada Arama"
    Sub listele()
        Try
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()

            Dim komut As New SqlCommand
            komut.Connection = Baglan
            ' The search term is a parameter, but SirketName is concatenated into the SQL as the
            ' database prefix.
            komut.CommandText = "SELECT BANKTIPKOD,BANKTIPADI FROM  " & SirketName & "..BANKHESTIP WITH (NOLOCK) " & _
                                " where BANKTIPKOD+' ' +BANKTIPADI LIKE '%'+@ara+'%'  ORDER BY BANKTIPKOD"
            ' An asterisk becomes a SQL wildcard, so "ab*c" turns into "AB%C" and matches codes or
            ' names containing AB followed later by C.
            komut.Parameters.AddWithValue("@ara", txtara.Text.Trim.ToUpper.Replace("*", "%"))
            Dim da As New SqlDataAdapter(komut)
            Dim dtab As New DataTable
            da.Fill(dtab)
            GridControl1.DataSource = dtab
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Msg.Hata(ex)

        End Try
    End Sub
#End Region
#Region "Banka HesapTipleri  Seçim"
    Private Sub GridControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles GridControl1.DoubleClick
        Try
            ' Any exception, such as no focused row, is swallowed and the dialog stays open.
            frm.txtbanheshesaptip.Text = GridViewBankaHesapTipleri.GetFocusedRowCellValue("BANKTIPKOD").ToString.Trim

            Me.Close()
        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "Banka No Arama Textboxı"
    Private Sub txtara_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtara.TextChanged
        Try
            If txtara.Text.Trim = "" Then

                txtara.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete

            Else


                txtara.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph

            End If

            ' Each keystroke runs a new query.
            listele()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtara_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtara.ButtonClick
        Try
            ' Clearing the text raises TextChanged, which lists all rows again.
            txtara.Text = ""

        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "Bankalar Kısa Yol Kısımları"
    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                ' Enter reuses the double-click selection path.
                GridControl1_DoubleClick(sender, e)
            End If
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
