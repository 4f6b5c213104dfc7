Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(543, 98)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Text = "Gonder fat"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(543, 128)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton2.TabIndex = 1
        Me.SimpleButton2.Text = "Liste Çek"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Location = New System.Drawing.Point(624, 98)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton3.TabIndex = 0
        Me.SimpleButton3.Text = "Gonder Irs"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Location = New System.Drawing.Point(624, 128)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton4.TabIndex = 1
        Me.SimpleButton4.Text = "Liste Çek Irs"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Location = New System.Drawing.Point(580, 311)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(137, 23)
        Me.SimpleButton5.TabIndex = 1
        Me.SimpleButton5.Text = "Fatfistoplam doldur"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Location = New System.Drawing.Point(400, 233)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(137, 23)
        Me.SimpleButton6.TabIndex = 1
        Me.SimpleButton6.Text = "Tek Kul Getir"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Location = New System.Drawing.Point(642, 383)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton7.TabIndex = 1
        Me.SimpleButton7.Text = "Irs Cevapla"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Location = New System.Drawing.Point(400, 148)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton8.TabIndex = 2
        Me.SimpleButton8.Text = "userurn"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Location = New System.Drawing.Point(13, 13)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton9.TabIndex = 3
        Me.SimpleButton9.Text = "SimpleButton9"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Location = New System.Drawing.Point(13, 383)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton10.TabIndex = 3
        Me.SimpleButton10.Text = "SimpleButton9"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.SimpleButton10)
        Me.Controls.Add(Me.SimpleButton9)
        Me.Controls.Add(Me.SimpleButton8)
        Me.Controls.Add(Me.SimpleButton6)
        Me.Controls.Add(Me.SimpleButton5)
        Me.Controls.Add(Me.SimpleButton7)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SimpleButton1 As SimpleButton
    Friend WithEvents SimpleButton2 As SimpleButton
    Friend WithEvents SimpleButton3 As SimpleButton
    Friend WithEvents SimpleButton4 As SimpleButton
    Friend WithEvents SimpleButton5 As SimpleButton
    Friend WithEvents SimpleButton6 As SimpleButton
    Friend WithEvents SimpleButton7 As SimpleButton
    Friend WithEvents SimpleButton8 As SimpleButton
    Friend WithEvents SimpleButton9 As SimpleButton
    Friend WithEvents SimpleButton10 As SimpleButton
End Class
