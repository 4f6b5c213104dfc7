' Stand-in for the DevExpress control library, which no registry here serves: SimpleButton is a
' plain Windows Forms button, as much as Form1 uses.
Namespace XtraEditors
    Public Class SimpleButton
        Inherits System.Windows.Forms.Button
    End Class
End Namespace
