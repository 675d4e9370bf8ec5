Partial Public Class frm_Cards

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

    Friend WithEvents pic_Spade_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Spade_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Spade_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Spade_4 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Spade_5 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Spade_6 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Spade_7 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Spade_8 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Spade_9 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Card As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Spade_10 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Spade_11 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Spade_12 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Spade_13 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Diamond_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Diamond_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Heart_13 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Diamond_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Diamond_4 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Diamond_5 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Heart_12 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Diamond_6 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Diamond_7 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Diamond_8 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Heart_11 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Diamond_9 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Diamond_10 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Diamond_11 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Heart_10 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Diamond_12 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Diamond_13 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Club_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Heart_9 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Club_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Club_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Club_4 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Club_5 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Heart_8 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Club_6 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Club_7 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Club_8 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Heart_7 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Club_9 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Club_10 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Club_11 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Heart_6 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Club_12 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Club_13 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Heart_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Heart_2 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Heart_5 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Heart_3 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Heart_4 As System.Windows.Forms.PictureBox

End Class
