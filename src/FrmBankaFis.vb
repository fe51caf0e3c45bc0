Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Data.Eta.Adaptors
Imports DevExpress.Data.PivotGrid.Implementation
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns.GridColumn
Imports ObredexMuhasebeForms.ObredexFisForms
Imports ObredexCommon.Obredex.DbEnums
Imports ObredexMuhasebeForms
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports ObredexCariForms
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils.Behaviors.Common
Imports ObredexForms
Imports DevExpress.XtraEditors.Mask
Imports System.Reflection.Emit
Imports ObredexCommon.Obredex.Yetki
Partial Public Class FrmBankaFis

    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Typed as the IContainer interface with no initializer, so it stays Nothing until assigned,
    ''' and any member call on it before then throws a NullReferenceException.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Typed as the nested Banka type of MdlFisTip with no initializer, so until assigned it holds
    ''' that type's default value: Nothing for a class, or the zero default for a structure or enum.
    ''' </summary>
    Private TipFis As MdlFisTip.Banka

End Class
