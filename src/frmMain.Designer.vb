<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtLDAPPath = New System.Windows.Forms.TextBox()
        Me.btnAudit = New System.Windows.Forms.Button()
        Me.dgvComputers = New System.Windows.Forms.DataGridView()
        CType(Me.dgvComputers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtLDAPPath
        '
        Me.txtLDAPPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLDAPPath.Location = New System.Drawing.Point(12, 12)
        Me.txtLDAPPath.Name = "txtLDAPPath"
        Me.txtLDAPPath.Size = New System.Drawing.Size(679, 20)
        Me.txtLDAPPath.TabIndex = 0
        '
        'btnAudit
        '
        Me.btnAudit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAudit.Location = New System.Drawing.Point(697, 10)
        Me.btnAudit.Name = "btnAudit"
        Me.btnAudit.Size = New System.Drawing.Size(75, 23)
        Me.btnAudit.TabIndex = 1
        Me.btnAudit.Text = "Audit"
        '
        'dgvComputers
        '
        Me.dgvComputers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvComputers.Location = New System.Drawing.Point(12, 39)
        Me.dgvComputers.Name = "dgvComputers"
        Me.dgvComputers.ReadOnly = True
        Me.dgvComputers.Size = New System.Drawing.Size(760, 410)
        Me.dgvComputers.TabIndex = 2
        '
        'frmMain
        '
        Me.AcceptButton = Me.btnAudit
        Me.ClientSize = New System.Drawing.Size(784, 461)
        Me.Controls.Add(Me.dgvComputers)
        Me.Controls.Add(Me.btnAudit)
        Me.Controls.Add(Me.txtLDAPPath)
        Me.Name = "frmMain"
        Me.Text = "Bitlocker Password Audit"
        CType(Me.dgvComputers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtLDAPPath As System.Windows.Forms.TextBox
    Friend WithEvents btnAudit As System.Windows.Forms.Button
    Friend WithEvents dgvComputers As System.Windows.Forms.DataGridView

End Class
