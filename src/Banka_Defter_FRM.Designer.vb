<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Banka_Defter_FRM
    Inherits System.Windows.Forms.Form

End Class
