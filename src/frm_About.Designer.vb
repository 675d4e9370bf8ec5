Partial Public Class frm_About : Inherits System.Windows.Forms.Form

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
    Friend WithEvents lbl_HiQS As System.Windows.Forms.Label
    Friend WithEvents lbl_SD As System.Windows.Forms.Label
    Friend WithEvents lbl_CR As System.Windows.Forms.Label
    Friend WithEvents lbl_V As System.Windows.Forms.Label
    Friend WithEvents lbl_W_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_W_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_W_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_W_4 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_About))
        Me.lbl_Title = New System.Windows.Forms.Label
        Me.lbl_HiQS = New System.Windows.Forms.Label
        Me.lbl_SD = New System.Windows.Forms.Label
        Me.lbl_CR = New System.Windows.Forms.Label
        Me.lbl_V = New System.Windows.Forms.Label
        Me.lbl_W_1 = New System.Windows.Forms.Label
        Me.lbl_W_2 = New System.Windows.Forms.Label
        Me.lbl_W_3 = New System.Windows.Forms.Label
        Me.lbl_W_4 = New System.Windows.Forms.Label
        Me.btn_Close = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lbl_Title
        '
        Me.lbl_Title.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Title.Location = New System.Drawing.Point(16, 8)
        Me.lbl_Title.Name = "lbl_Title"
        Me.lbl_Title.Size = New System.Drawing.Size(248, 16)
        Me.lbl_Title.TabIndex = 1
        Me.lbl_Title.Text = "Blackjack Card Counting Pro"
        Me.lbl_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_HiQS
        '
        Me.lbl_HiQS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_HiQS.Location = New System.Drawing.Point(16, 50)
        Me.lbl_HiQS.Name = "lbl_HiQS"
        Me.lbl_HiQS.Size = New System.Drawing.Size(248, 16)
        Me.lbl_HiQS.TabIndex = 2
        Me.lbl_HiQS.Text = "SampleSoft.example"
        Me.lbl_HiQS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_SD
        '
        Me.lbl_SD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_SD.ForeColor = System.Drawing.Color.DarkRed
        Me.lbl_SD.Location = New System.Drawing.Point(16, 29)
        Me.lbl_SD.Name = "lbl_SD"
        Me.lbl_SD.Size = New System.Drawing.Size(248, 16)
        Me.lbl_SD.TabIndex = 3
        Me.lbl_SD.Text = "Software Developer"
        Me.lbl_SD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CR
        '
        Me.lbl_CR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_CR.ForeColor = System.Drawing.Color.DarkRed
        Me.lbl_CR.Location = New System.Drawing.Point(16, 178)
        Me.lbl_CR.Name = "lbl_CR"
        Me.lbl_CR.Size = New System.Drawing.Size(248, 16)
        Me.lbl_CR.TabIndex = 4
        Me.lbl_CR.Text = "Copyright 2011 - All Rights Reserved"
        Me.lbl_CR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_V
        '
        Me.lbl_V.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_V.ForeColor = System.Drawing.Color.DarkRed
        Me.lbl_V.Location = New System.Drawing.Point(16, 68)
        Me.lbl_V.Name = "lbl_V"
        Me.lbl_V.Size = New System.Drawing.Size(248, 16)
        Me.lbl_V.TabIndex = 6
        Me.lbl_V.Text = "Shareware Version 1.5"
        Me.lbl_V.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_W_1
        '
        Me.lbl_W_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_1.Location = New System.Drawing.Point(16, 103)
        Me.lbl_W_1.Name = "lbl_W_1"
        Me.lbl_W_1.Size = New System.Drawing.Size(256, 16)
        Me.lbl_W_1.TabIndex = 14
        Me.lbl_W_1.Text = "SampleSoft.example has created this fantastic"
        Me.lbl_W_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_W_2
        '
        Me.lbl_W_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_2.Location = New System.Drawing.Point(16, 120)
        Me.lbl_W_2.Name = "lbl_W_2"
        Me.lbl_W_2.Size = New System.Drawing.Size(248, 16)
        Me.lbl_W_2.TabIndex = 15
        Me.lbl_W_2.Text = "software program to help anyone who wants to"
        Me.lbl_W_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_W_3
        '
        Me.lbl_W_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_3.Location = New System.Drawing.Point(16, 137)
        Me.lbl_W_3.Name = "lbl_W_3"
        Me.lbl_W_3.Size = New System.Drawing.Size(248, 16)
        Me.lbl_W_3.TabIndex = 16
        Me.lbl_W_3.Text = "learn how to count cards while they are playing"
        Me.lbl_W_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_W_4
        '
        Me.lbl_W_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_W_4.Location = New System.Drawing.Point(16, 154)
        Me.lbl_W_4.Name = "lbl_W_4"
        Me.lbl_W_4.Size = New System.Drawing.Size(248, 16)
        Me.lbl_W_4.TabIndex = 17
        Me.lbl_W_4.Text = "blackjack. Have a lucky day!"
        Me.lbl_W_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_Close
        '
        Me.btn_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Close.Location = New System.Drawing.Point(96, 205)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(80, 23)
        Me.btn_Close.TabIndex = 18
        Me.btn_Close.Text = "Close"
        '
        'frm_About
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.CancelButton = Me.btn_Close
        Me.ClientSize = New System.Drawing.Size(274, 240)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btn_Close, Me.lbl_W_4, Me.lbl_W_3, Me.lbl_W_2, Me.lbl_W_1, Me.lbl_V, Me.lbl_CR, Me.lbl_SD, Me.lbl_HiQS, Me.lbl_Title})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About Our Software"
        Me.ResumeLayout(False)

    End Sub

End Class
