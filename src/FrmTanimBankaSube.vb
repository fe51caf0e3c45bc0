' Designer half of a DevExpress XtraForm. It owns the component container, which it releases on
' dispose, and declares the form's editors, labels and toolbar buttons as WithEvents fields.
' Handlers elsewhere in the partial class can therefore attach to these controls with Handles
' clauses.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmTanimBankaSube
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose (disposing True), not during
        ' finalization. The Nothing check covers a form whose designer never created the
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the window handle and child controls are released
        ' even when there is no component container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a new control to one of these fields moves any Handles-bound
    ''' event handlers to the new instance.
    ''' </summary>
    Friend WithEvents txtozkod2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtozkod3 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtozkod4 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtozkod5 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtaciklama1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtaciklama2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtaciklama3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtaciklama4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtaciklama5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtsubekod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Unlike the plain TextEdit fields, this LookUpEdit picks its value from a bound data source
    ''' through a drop-down list.
    ''' </summary>
    Friend WithEvents txtbanhesbankod As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents durum As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The bar button items raise ItemClick, which handlers in the rest of the partial class can
    ''' attach to through these WithEvents fields.
    ''' </summary>
    Friend WithEvents btnSil As BarButtonItem
    Friend WithEvents btnIlk As BarButtonItem
    Friend WithEvents btnOnceki As BarButtonItem
    Friend WithEvents btnSonraki As BarButtonItem
    Friend WithEvents btnSon As BarButtonItem
    Friend WithEvents btnListe As BarButtonItem
    Friend WithEvents btnKayitBilgisi As BarButtonItem

End Class
