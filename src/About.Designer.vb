<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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
        Me.lProduct = New System.Windows.Forms.Label
        Me.lVersion = New System.Windows.Forms.Label
        Me.lCopyright = New System.Windows.Forms.Label
        Me.lCompany = New System.Windows.Forms.Label
        Me.lDescription = New System.Windows.Forms.Label
        Me.bOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lProduct
        '
        Me.lProduct.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lProduct.Location = New System.Drawing.Point(12, 12)
        Me.lProduct.Name = "lProduct"
        Me.lProduct.Size = New System.Drawing.Size(360, 23)
        Me.lProduct.TabIndex = 0
        '
        'lVersion
        '
        Me.lVersion.Location = New System.Drawing.Point(12, 40)
        Me.lVersion.Name = "lVersion"
        Me.lVersion.Size = New System.Drawing.Size(360, 20)
        Me.lVersion.TabIndex = 1
        '
        'lCopyright
        '
        Me.lCopyright.Location = New System.Drawing.Point(12, 64)
        Me.lCopyright.Name = "lCopyright"
        Me.lCopyright.Size = New System.Drawing.Size(360, 20)
        Me.lCopyright.TabIndex = 2
        '
        'lCompany
        '
        Me.lCompany.Location = New System.Drawing.Point(12, 88)
        Me.lCompany.Name = "lCompany"
        Me.lCompany.Size = New System.Drawing.Size(360, 20)
        Me.lCompany.TabIndex = 3
        '
        'lDescription
        '
        Me.lDescription.Location = New System.Drawing.Point(12, 116)
        Me.lDescription.Name = "lDescription"
        Me.lDescription.Size = New System.Drawing.Size(360, 60)
        Me.lDescription.TabIndex = 4
        '
        'bOK
        '
        Me.bOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bOK.Location = New System.Drawing.Point(282, 184)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(90, 30)
        Me.bOK.TabIndex = 5
        Me.bOK.Text = "OK"
        Me.bOK.UseVisualStyleBackColor = True
        '
        'About
        '
        Me.AcceptButton = Me.bOK
        Me.CancelButton = Me.bOK
        Me.ClientSize = New System.Drawing.Size(384, 226)
        Me.Controls.Add(Me.bOK)
        Me.Controls.Add(Me.lDescription)
        Me.Controls.Add(Me.lCompany)
        Me.Controls.Add(Me.lCopyright)
        Me.Controls.Add(Me.lVersion)
        Me.Controls.Add(Me.lProduct)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lProduct As System.Windows.Forms.Label
    Friend WithEvents lVersion As System.Windows.Forms.Label
    Friend WithEvents lCopyright As System.Windows.Forms.Label
    Friend WithEvents lCompany As System.Windows.Forms.Label
    Friend WithEvents lDescription As System.Windows.Forms.Label
    Friend WithEvents bOK As System.Windows.Forms.Button

End Class
