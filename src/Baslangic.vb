Imports System.Data.SqlClient
Imports ObredexCommon

''' <summary>
''' The program's start: reads the settings, sets up the shared vendor context and shows the main menu.
''' </summary>
Public Module Baslangic

    <STAThread()>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        OrtamiKur()
        Application.Run(New FrmAnaMenu)
    End Sub

    ''' <summary>Sets up ObredexCommon.Islemler from My.Settings.</summary>
    Public Sub OrtamiKur()
        Islemler.Command = New SqlCommand With {.Connection = New SqlConnection(My.Settings.BaglantiCumlesi)}
        Islemler.MasterName = My.Settings.MasterName
        Islemler.SirketName = My.Settings.SirketName
        Islemler.KulKod = My.Settings.KulKod
        Islemler.LayoutPath = IO.Path.Combine(Application.StartupPath, My.Settings.LayoutPath)
        Islemler.ApplicationName = "DravaLin Banka"
        Islemler.KullaniciYukle()
    End Sub

End Module
