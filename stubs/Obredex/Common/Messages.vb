' Stand-in for the vendor library ObredexCommon: Obredex.Editors.Messages, message boxes and their texts.
Namespace ObredexCommon.Obredex.Editors
    Public Class Messages
        ''' <summary>Test hook: when not Nothing no box is shown; Sor takes its answer from here (Cancel when empty).</summary>
        Public Shared Yanitlar As Queue(Of DialogResult)
        ''' <summary>Test hook: every text shown or asked, in order.</summary>
        Public Shared Gecmis As New List(Of String)
        Private ReadOnly Baslik As String

        Public Sub New(Optional applicationName As String = Nothing)
            Baslik = If(applicationName, Islemler.ApplicationName)
        End Sub

        Public ReadOnly Property AskSave As String = "Kayıt Edilsin mi?"
        Public ReadOnly Property AskAdd As String = "Yapılan Değişiklikler Kaydedilmedi." & vbNewLine & "Devam Edilsin mi?"
        Public ReadOnly Property AskClose As String = "Kaydedilmeden Çıkılsın mı?"
        Public ReadOnly Property AskCloseSave As String = "Yapılan Değişiklikler Kaydedilmedi." & vbNewLine & "Kaydetmeden Çıkılsın mı?"
        Public ReadOnly Property AskDelete As String = "Kayıt Silinsin mi?"
        Public ReadOnly Property Saved As String = "Kayıt Edildi ..."
        Public ReadOnly Property Deleted As String = "Kayıt Silindi ..."
        Public ReadOnly Property Seviye As String = "Kullanıcı Seviyeniz Bu Fişi Değiştirmeye Yetkili Değil ..."

        Private Function Goster(text As String, dugme As MessageBoxButtons, ikon As MessageBoxIcon, Optional ikinci As Boolean = False) As DialogResult
            Gecmis.Add(text)
            If Yanitlar IsNot Nothing Then
                If dugme = MessageBoxButtons.OK Then Return DialogResult.OK
                Return If(Yanitlar.Count > 0, Yanitlar.Dequeue(), DialogResult.Cancel)
            End If
            Return MessageBox.Show(text, Baslik, dugme, ikon, If(ikinci, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button1))
        End Function

        ''' <summary>Message with OK; uyari=True shows a warning icon, False an information icon.</summary>
        Public Sub Mesaj(text As String, Optional uyari As Boolean = False)
            Goster(text, MessageBoxButtons.OK, If(uyari, MessageBoxIcon.Warning, MessageBoxIcon.Information))
        End Sub

        Public Sub Hata(ex As Exception)
            Hata(If(ex Is Nothing, "", ex.Message))
        End Sub

        Public Sub Hata(text As String)
            Try
                Goster(text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Catch
            End Try
        End Sub

        ''' <summary>Yes/No question; Yes gives DialogResult.OK, anything else Cancel. dikkat=True makes No the default button.</summary>
        Public Function Sor(text As String, Optional dikkat As Boolean = True) As DialogResult
            Dim r = Goster(text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, dikkat)
            Return If(r = DialogResult.Yes OrElse r = DialogResult.OK, DialogResult.OK, DialogResult.Cancel)
        End Function
    End Class
End Namespace
