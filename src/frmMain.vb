' Declares the designer-managed part of a form, holding a component container, two buttons whose
' events can be handled, and a public Boolean flag.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents cmdSendIndexOBRIDEX20 As System.Windows.Forms.Button
    Friend WithEvents cmdSendCompleteOBRIDEX20 As System.Windows.Forms.Button

    Public FromVerify As Boolean
End Class
