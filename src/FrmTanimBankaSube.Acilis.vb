' Loads bank codes into a lookup editor when the form loads, fills the branch fields from one
' BANKSUBETAN row when Eski is called, and tracks later edits through the public bekle flag. All
' queries share one connection field, and each closes it if open before reopening. Eski relies on
' an order of steps: assigning texts fires the shared TextChanged handler, which sets bekle to
' True, so the flag is cleared only after every field has been filled.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Partial Public Class FrmTanimBankaSube
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' True after any handled text change, and reset to False once Eski has loaded a record, so it
    ''' reflects only edits made after a load.
    ''' </summary>
    Public bekle As Boolean = False
    ''' <summary>
    ''' Built from the connection string of Islemler.Command's connection, so queries run against
    ''' the same server while keeping their own open/close state.
    ''' </summary>
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New Messages(Islemler.ApplicationName)
    Dim Yetki As New Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)
    Dim errorprovider As New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    ''' <summary>
    ''' Binds txtbanhesbankod to every BANKTAN row: BANKNO is the stored value and "BANKNO-BANKADI"
    ''' is shown. For example, BANKNO "12" and BANKADI "Ziraat" display as "12-Ziraat".
    ''' </summary>
    Public Sub BankaKoduGetir()
        Try

            ' Closing first keeps Open from throwing if an earlier call left the connection open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim komut As New SqlCommand
            komut.Connection = Baglan
            ' The table is addressed as database..table with Islemler.MasterName as the database,
            ' and the NOLOCK hint reads without waiting on other transactions' locks.
            komut.CommandText = "select BANKNO,BANKNO + '-' +  BANKADI as BANKADI,BANKADI BANKADI2 from " & Islemler.MasterName & "..BANKTAN" & vbCrLf & "WITH(NOLOCK)"

            Dim table As New DataTable
            Dim daadapter As New SqlDataAdapter(komut)
            daadapter.Fill(table)
            txtbanhesbankod.Properties.ValueMember = "BANKNO"
            txtbanhesbankod.Properties.DisplayMember = "BANKADI"
            txtbanhesbankod.Properties.DataSource = table
            ' If Fill throws, this close is skipped, and the connection stays open until the next
            ' call's check at the top closes it.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub
    Public Sub New()
        ' Bu çağrı, Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra gerekli olan ek kodu buraya ekleyin.

        txtbanhesbankod.Enabled = True

    End Sub
    Private Sub FrmTanimBankaSube_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' BankaKoduGetir catches its own errors, so this handler's Catch rarely fires.
            BankaKoduGetir()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the branch by branch number and bank number, with Nothing sent as an empty string.
    ''' On a match it locks both key fields and copies trimmed column values into the editors. With
    ''' no match it shows a message and leaves the fields as they were.
    ''' </summary>
    Public Sub Eski(bankakodu As String, bankasubekodu As String)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim komut As New SqlCommand
            komut.Connection = Baglan
            komut.CommandText = "select TOP 1 * from " & Islemler.MasterName & "..BANKSUBETAN where BANSUBNO=@bansubno AND BANSUBBANKANO=@bansubbankano"
            komut.Parameters.AddWithValue("@bansubno", If(bankasubekodu, ""))
            komut.Parameters.AddWithValue("@bansubbankano", If(bankakodu, ""))
            Dim kayitbilgisi As SqlDataReader = komut.ExecuteReader
            If kayitbilgisi.Read Then
                txtbanhesbankod.ReadOnly = True
                txtsubekod.ReadOnly = True
                txtSubeAdi.Text = kayitbilgisi("BANSUBADI").ToString.Trim
                ' Shows a bank name only if this value matches a BANKNO in the data source bound
                ' by BankaKoduGetir.
                txtbanhesbankod.EditValue = bankakodu
                txtsubekod.Text = bankasubekodu
                txtyetkili.Text = kayitbilgisi("BANSUBYETKILI").ToString.Trim
                txtyetkili2.Text = kayitbilgisi("BANSUBYETKILI2").ToString.Trim
                txtyetkili3.Text = kayitbilgisi("BANSUBYETKILI3").ToString.Trim
                txtadres1.Text = kayitbilgisi("BANSUBADRES1").ToString.Trim
                txtadres2.Text = kayitbilgisi("BANSUBADRES2").ToString.Trim
                txtadres3.Text = kayitbilgisi("BANSUBADRES3").ToString.Trim
                txtpostakodu.Text = kayitbilgisi("BANSUBPOSTAKOD").ToString.Trim
                txttelefon1.Text = kayitbilgisi("BANSUBTEL1").ToString.Trim
                txttelefon2.Text = kayitbilgisi("BANSUBTEL2").ToString.Trim
                txttelefon3.Text = kayitbilgisi("BANSUBTEL3").ToString.Trim
                txtfaks1.Text = kayitbilgisi("BANSUBFAX1").ToString.Trim
                txtfaks2.Text = kayitbilgisi("BANSUBFAX2").ToString.Trim
                txtfaks3.Text = kayitbilgisi("BANSUBFAX3").ToString.Trim
                txtulke.Text = kayitbilgisi("BANSUBULKE").ToString.Trim
                txtil.Text = kayitbilgisi("BANSUBIL").ToString.Trim
                txtilce.Text = kayitbilgisi("BANSUBILCE").ToString.Trim
                txtozkod1.Text = kayitbilgisi("BANSUBOZKOD1").ToString.Trim
                txtozkod2.Text = kayitbilgisi("BANSUBOZKOD2").ToString.Trim
                txtozkod3.Text = kayitbilgisi("BANSUBOZKOD3").ToString.Trim
                txtozkod4.Text = kayitbilgisi("BANSUBOZKOD4").ToString.Trim
                txtozkod5.Text = kayitbilgisi("BANSUBOZKOD5").ToString.Trim
                txtaciklama1.Text = kayitbilgisi("BANSUBACIK1").ToString.Trim
                txtaciklama2.Text = kayitbilgisi("BANSUBACIK2").ToString.Trim
                txtaciklama3.Text = kayitbilgisi("BANSUBACIK3").ToString.Trim
                txtaciklama4.Text = kayitbilgisi("BANSUBACIK4").ToString.Trim
                txtaciklama5.Text = kayitbilgisi("BANSUBACIK5").ToString.Trim
                txteposta1.Text = kayitbilgisi("BANSUBEMAIL1").ToString.Trim
                txteposta2.Text = kayitbilgisi("BANSUBEMAIL2").ToString.Trim
                txteposta3.Text = kayitbilgisi("BANSUBEMAIL3").ToString.Trim
                durum.Text = "Eski Kart"
                kayitbilgisi.Close()
                ' Must come after all Text assignments, since each one ran the TextChanged handler
                ' and set bekle to True.
                bekle = False
            Else
                ' The reader is closed on both paths before the connection, so the connection is
                ' not closed while the reader is still open.
                kayitbilgisi.Close()
                Msg.Mesaj("Şube Bulunamadı ...", True)
            End If
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Covers most branch text editors, but not txtbanhesbankod, txtulke or txtil, so changes to
    ''' those leave bekle unchanged.
    ''' </summary>
    Private Sub txtyetkili_TextChanged(sender As Object, e As EventArgs) Handles txtyetkili.TextChanged, txtyetkili2.TextChanged,
        txtyetkili3.TextChanged, txtadres1.TextChanged, txtadres2.TextChanged, txtadres3.TextChanged, txtpostakodu.TextChanged,
        txtSubeAdi.TextChanged, txttelefon1.TextChanged, txttelefon2.TextChanged, txttelefon3.TextChanged, txtfaks1.TextChanged, txtfaks2.TextChanged,
        txtfaks3.TextChanged, txteposta1.TextChanged, txteposta2.TextChanged, txteposta3.TextChanged,
        txtozkod1.TextChanged, txtaciklama1.TextChanged, txtaciklama2.TextChanged,
        txtaciklama3.TextChanged, txtaciklama4.TextChanged, txtaciklama5.TextChanged,
        txtilce.TextChanged, txtozkod2.TextChanged, txtozkod3.TextChanged, txtozkod4.TextChanged, txtozkod5.TextChanged,
        txtsubekod.TextChanged

        Try
            bekle = True
        Catch ex As Exception

        End Try
    End Sub

End Class
