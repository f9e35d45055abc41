<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_COM09_001
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblSyori = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblSyori
        '
        Me.lblSyori.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSyori.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyori.Name = "lblSyori"
        Me.lblSyori.Text = "処理中です。しばらくお待ちください。"
        Me.lblSyori.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FRM_COM09_001
        '
        Me.ClientSize = New System.Drawing.Size(360, 80)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblSyori)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FRM_COM09_001"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "処理中"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lblSyori As System.Windows.Forms.Label
End Class
