' Stand-in for the vendor library ObredexCommon: module Islemler, the shared connection and user context.
Imports System.Data.SqlClient

Namespace ObredexCommon
    Public Module Islemler
        Public Command As SqlCommand
        Public MasterName As String = ""
        Public SirketName As String = ""
        Public KulKod As String = ""
        Public LayoutPath As String = ""
        Public ApplicationName As String = ""
        Public KulSevNo As Integer
    End Module
End Namespace
