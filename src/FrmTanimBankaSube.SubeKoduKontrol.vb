' When the branch code field loses focus on a new card, checks whether that code already exists
' under the selected bank in the master database's branch table and, if the user confirms, loads
' that record through Eski. The shared Baglan connection is opened and closed inside the handler,
' including when an error occurs.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors

Partial Public Class FrmTanimBankaSube
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtsubekod_Leave(sender As Object, e As EventArgs) Handles txtsubekod.Leave
        Try
            ' Skipped when an existing card is already shown, so editing it does not prompt again.
            If durum.Text.Trim = "Eski Kart" Then Exit Sub
            Dim bulunanSubeNo As String = ""
            Dim bulunanBankaNo As String = ""

            If txtsubekod.Text.Trim <> "" Then

                ' Closing first means Open cannot fail on a connection left open by earlier code.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                Dim sorgu As New SqlCommand
                sorgu.Connection = Baglan
                sorgu.CommandText = "select TOP 1 BANSUBNO,BANSUBBANKANO from " & Islemler.MasterName & "..BANKSUBETAN WITH(NOLOCK) WHERE BANSUBNO=@subno AND BANSUBBANKANO=@bankno"
                sorgu.Parameters.AddWithValue("@subno", txtsubekod.Text.Trim)
                sorgu.Parameters.AddWithValue("@bankno", txtbanhesbankod.GetSelectedDataRow()("BANKNO").ToString)
                Dim oku As SqlDataReader = sorgu.ExecuteReader()
                ' TOP 1 returns at most one row, and both values stay empty when nothing matches.
                If oku.Read = True Then
                    bulunanSubeNo = oku("BANSUBNO").ToString.Trim
                    bulunanBankaNo = oku("BANSUBBANKANO").ToString.Trim
                End If
                oku.Close()

                ' Closed before the prompt, so the connection is not held open while the dialog
                ' waits.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                If bulunanSubeNo <> "" And bulunanBankaNo <> "" Then
                    If Msg.Sor("Ürün Kartı Bulundu Açmak İster Misiniz ...", False) = DialogResult.OK Then
                        Eski(bulunanBankaNo, bulunanSubeNo)
                    End If
                End If

            End If

        Catch ex As Exception
            ' Releases the shared connection before the error is reported, because an exception
            ' can skip the normal close.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

End Class
