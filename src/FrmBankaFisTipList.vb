Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views

''' <summary>
''' Picks a bank voucher type: the company types of BANFISTIP with their general type from the
''' master database's BANGENFISTIP. FisTipNo is BANFTNO, the number Yeni_banka_fisi hands to
''' ManageFisTip and that a saved voucher keeps in BANFISTIPI.
''' </summary>
Public Class FrmBankaFisTipList
    Public Class IResult
        Public Property FisTipNo As Integer
    End Class
    Public Result As New List(Of IResult)

    Dim Msg As New Messages(Islemler.ApplicationName)
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)

    Private Sub FrmBankaFisTipList_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Dim Kayit As New SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            Kayit.EventObject(GridViewFisTipListesi, Me.Name)
            Dim grv As New Grid(GridViewFisTipListesi)
            grv.ListeAyar(45, True)
        Catch ex As Exception
        End Try
        List()
    End Sub

    ''' <summary>
    ''' Lists the types whose code or general type matches the search text; "*" is a wildcard.
    ''' </summary>
    Public Sub List()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = Baglan
            cmd.CommandText = "SELECT T.BANFTNO,T.BANFTKOD,ISNULL(G.BANGENFTKOD,'') AS BANGENFTKOD," &
                              "ISNULL(G.BANGENFTACIKLAMA,'') AS BANGENFTACIKLAMA FROM " & Islemler.SirketName & "..BANFISTIP T WITH(NOLOCK)" &
                              " LEFT JOIN " & Islemler.MasterName & "..BANGENFISTIP G WITH(NOLOCK) ON G.BANGENFTNO=T.BANFTNO" &
                              " WHERE T.BANFTKOD+' '+ISNULL(G.BANGENFTKOD,'')+' '+ISNULL(G.BANGENFTACIKLAMA,'') LIKE '%'+@ara+'%' ORDER BY T.BANFTNO"
            cmd.Parameters.AddWithValue("@ara", txtAra.Text.Trim.Replace("*", "%"))
            Dim dt As New DataTable
            Dim da As New SqlDataAdapter(cmd)
            da.Fill(dt)
            GridControl1.DataSource = dt
            Baglan.Close()
        Catch ex As Exception
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            If GridViewFisTipListesi.FocusedRowHandle < 0 Then Exit Sub
            Dim row As DataRow = GridViewFisTipListesi.GetDataRow(GridViewFisTipListesi.FocusedRowHandle)
            Result.Clear()
            Result.Add(New IResult With {.FisTipNo = CInt(row("BANFTNO"))})
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter picks the focused type, Esc closes; Up on the first row wraps to the last and Down on
    ''' the last wraps to the first; other keys go back to the search box.
    ''' </summary>
    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Return Then
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            ElseIf e.KeyCode = Keys.Up Then
                If GridViewFisTipListesi.FocusedRowHandle = 0 Then GridViewFisTipListesi.FocusedRowHandle = GridViewFisTipListesi.DataRowCount - 1
            ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Then
                If GridViewFisTipListesi.FocusedRowHandle = GridViewFisTipListesi.DataRowCount - 1 Then GridViewFisTipListesi.FocusedRowHandle = 0
            ElseIf e.KeyCode <> Keys.PageUp Then
                txtAra.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        If txtAra.Text.Trim = "" Then
            txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
        Else
            txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
        End If
        List()
    End Sub

    Private Sub txtAra_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtAra.ButtonClick
        txtAra.Text = ""
    End Sub

    ''' <summary>
    ''' Down moves into the list, Enter picks the focused row, Esc closes.
    ''' </summary>
    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        If e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Down Then
            GridViewFisTipListesi.Focus()
        ElseIf e.KeyCode = Keys.Return Then
            GridControl1_DoubleClick(sender, e)
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
