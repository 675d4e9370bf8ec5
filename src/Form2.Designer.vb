Partial Class Form2
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Friend WithEvents pic_UVP As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form2))
        Me.pic_UVP = New System.Windows.Forms.PictureBox
        Me.btn_Close = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'pic_UVP
        '
        Me.pic_UVP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pic_UVP.Image = CType(resources.GetObject("pic_UVP.Image"), System.Drawing.Image)
        Me.pic_UVP.Location = New System.Drawing.Point(-1, -1)
        Me.pic_UVP.Name = "pic_UVP"
        Me.pic_UVP.Size = New System.Drawing.Size(310, 219)
        Me.pic_UVP.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_UVP.TabIndex = 0
        Me.pic_UVP.TabStop = False
        '
        'btn_Close
        '
        Me.btn_Close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Close.BackColor = System.Drawing.Color.Firebrick
        Me.btn_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Close.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.btn_Close.Location = New System.Drawing.Point(2, 223)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(304, 22)
        Me.btn_Close.TabIndex = 1
        Me.btn_Close.Text = "Close"
        '
        'Form2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(307, 247)
        Me.Controls.Add(Me.btn_Close)
        Me.Controls.Add(Me.pic_UVP)
        Me.Name = "Form2"
        Me.Text = "About BCCP-SW"
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
