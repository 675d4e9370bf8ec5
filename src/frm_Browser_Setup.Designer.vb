Partial Public Class frm_Browser_Setup : Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lbl_Title As System.Windows.Forms.Label
    Friend WithEvents lbl_Instructions As System.Windows.Forms.Label
    Friend WithEvents txt_Browser As System.Windows.Forms.TextBox
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lbl_Title = New System.Windows.Forms.Label
        Me.lbl_Instructions = New System.Windows.Forms.Label
        Me.txt_Browser = New System.Windows.Forms.TextBox
        Me.btn_Save = New System.Windows.Forms.Button
        Me.btn_Close = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lbl_Title
        '
        Me.lbl_Title.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Title.Location = New System.Drawing.Point(16, 8)
        Me.lbl_Title.Name = "lbl_Title"
        Me.lbl_Title.Size = New System.Drawing.Size(296, 16)
        Me.lbl_Title.TabIndex = 0
        Me.lbl_Title.Text = "Browser Setup"
        Me.lbl_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Instructions
        '
        Me.lbl_Instructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Instructions.Location = New System.Drawing.Point(16, 32)
        Me.lbl_Instructions.Name = "lbl_Instructions"
        Me.lbl_Instructions.Size = New System.Drawing.Size(296, 56)
        Me.lbl_Instructions.TabIndex = 1
        Me.lbl_Instructions.Text = "Type the name or the full path of the program that opens your web pages " & _
            "(for example IExplore.exe, or firefox), then click Save. The Internet options " & _
            "of the menu will start this browser."
        '
        'txt_Browser
        '
        Me.txt_Browser.Location = New System.Drawing.Point(16, 96)
        Me.txt_Browser.Name = "txt_Browser"
        Me.txt_Browser.Size = New System.Drawing.Size(296, 20)
        Me.txt_Browser.TabIndex = 2
        '
        'btn_Save
        '
        Me.btn_Save.Location = New System.Drawing.Point(72, 128)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(80, 23)
        Me.btn_Save.TabIndex = 3
        Me.btn_Save.Text = "Save"
        '
        'btn_Close
        '
        Me.btn_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Close.Location = New System.Drawing.Point(176, 128)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(80, 23)
        Me.btn_Close.TabIndex = 4
        Me.btn_Close.Text = "Close"
        '
        'frm_Browser_Setup
        '
        Me.AcceptButton = Me.btn_Save
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.CancelButton = Me.btn_Close
        Me.ClientSize = New System.Drawing.Size(328, 164)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btn_Close, Me.btn_Save, Me.txt_Browser, Me.lbl_Instructions, Me.lbl_Title})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frm_Browser_Setup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Browser Setup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
