<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBankaFisTipList
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtAra = New DevExpress.XtraEditors.ButtonEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewFisTipListesi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colBANFTNO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBANFTKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBANGENFTKOD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBANGENFTACIKLAMA = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtAra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewFisTipListesi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.txtAra)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(640, 54)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Filtre"
        '
        'txtAra
        '
        Me.txtAra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAra.Location = New System.Drawing.Point(0, 26)
        Me.txtAra.Name = "txtAra"
        Me.txtAra.Properties.AutoHeight = False
        Me.txtAra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.txtAra.Size = New System.Drawing.Size(640, 28)
        Me.txtAra.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.GridControl1)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.GroupControl2.Location = New System.Drawing.Point(0, 54)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(640, 366)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Banka Fiş Tipleri"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 26)
        Me.GridControl1.MainView = Me.GridViewFisTipListesi
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(640, 340)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFisTipListesi})
        '
        'GridViewFisTipListesi
        '
        Me.GridViewFisTipListesi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colBANFTNO, Me.colBANFTKOD, Me.colBANGENFTKOD, Me.colBANGENFTACIKLAMA})
        Me.GridViewFisTipListesi.GridControl = Me.GridControl1
        Me.GridViewFisTipListesi.Name = "GridViewFisTipListesi"
        Me.GridViewFisTipListesi.OptionsBehavior.Editable = False
        '
        'colBANFTNO
        '
        Me.colBANFTNO.Caption = "Tip No"
        Me.colBANFTNO.FieldName = "BANFTNO"
        Me.colBANFTNO.Name = "colBANFTNO"
        Me.colBANFTNO.Visible = True
        Me.colBANFTNO.VisibleIndex = 0
        Me.colBANFTNO.Width = 60
        '
        'colBANFTKOD
        '
        Me.colBANFTKOD.Caption = "Fiş Tipi"
        Me.colBANFTKOD.FieldName = "BANFTKOD"
        Me.colBANFTKOD.Name = "colBANFTKOD"
        Me.colBANFTKOD.Visible = True
        Me.colBANFTKOD.VisibleIndex = 1
        Me.colBANFTKOD.Width = 160
        '
        'colBANGENFTKOD
        '
        Me.colBANGENFTKOD.Caption = "Genel Tip"
        Me.colBANGENFTKOD.FieldName = "BANGENFTKOD"
        Me.colBANGENFTKOD.Name = "colBANGENFTKOD"
        Me.colBANGENFTKOD.Visible = True
        Me.colBANGENFTKOD.VisibleIndex = 2
        Me.colBANGENFTKOD.Width = 120
        '
        'colBANGENFTACIKLAMA
        '
        Me.colBANGENFTACIKLAMA.Caption = "Açıklama"
        Me.colBANGENFTACIKLAMA.FieldName = "BANGENFTACIKLAMA"
        Me.colBANGENFTACIKLAMA.Name = "colBANGENFTACIKLAMA"
        Me.colBANGENFTACIKLAMA.Visible = True
        Me.colBANGENFTACIKLAMA.VisibleIndex = 3
        Me.colBANGENFTACIKLAMA.Width = 260
        '
        'FrmBankaFisTipList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmBankaFisTipList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Banka Fiş Tipi Seçimi"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.txtAra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewFisTipListesi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtAra As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewFisTipListesi As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colBANFTNO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBANFTKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBANGENFTKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBANGENFTACIKLAMA As DevExpress.XtraGrid.Columns.GridColumn
End Class
