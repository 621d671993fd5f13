Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents btn_AdjustSelectionUL As System.Windows.Forms.Button
    Friend WithEvents btn_AdjustSelectionLR As System.Windows.Forms.Button
    Friend WithEvents btn_AdjustSelectionDN As System.Windows.Forms.Button
    Friend WithEvents btn_AdjustSelectionRT As System.Windows.Forms.Button
    Friend WithEvents btn_AdjustSelectionLL As System.Windows.Forms.Button
    Friend WithEvents btn_AdjustSelectionMS As System.Windows.Forms.Button
    Friend WithEvents btn_AdjustSelectionLF As System.Windows.Forms.Button
    Friend WithEvents btn_AdjustSelectionUR As System.Windows.Forms.Button
    Friend WithEvents btn_AdjustSelectionUP As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btn_BorderNone As System.Windows.Forms.Button
    Friend WithEvents lbl_BordersTitle As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lbl_BorderThicknessTitle As System.Windows.Forms.Label
    Friend WithEvents trk_BorderThickness As System.Windows.Forms.TrackBar
    Friend WithEvents lbl_BorderThickness As System.Windows.Forms.Label
    Friend WithEvents lbl_Style3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Style2 As System.Windows.Forms.Label
    Friend WithEvents btn_BorderTile As System.Windows.Forms.Button
    Friend WithEvents btn_BorderColor As System.Windows.Forms.Button
    Friend WithEvents pic_BorderColor As System.Windows.Forms.PictureBox
    Friend WithEvents pic_AdjustBackground As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_BorderType As System.Windows.Forms.Label
    Friend WithEvents pic_PatternRepeated As System.Windows.Forms.PictureBox
    Friend WithEvents pic_PatternMirrored As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_PatternModeText As System.Windows.Forms.Label
    Friend WithEvents pic_PatternHorizontalSeam As System.Windows.Forms.PictureBox
    Friend WithEvents pic_PatternVerticalSeam As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_TextureSize As System.Windows.Forms.Label
    Friend WithEvents pic_SelectedArea As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_PatternMode As System.Windows.Forms.Label
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents lbl_SourceLocationTitle As System.Windows.Forms.Label
    Friend WithEvents btn_AdjustSelectionBU As System.Windows.Forms.Button
    Friend WithEvents btn_AdjustSelectionBL As System.Windows.Forms.Button
    Friend WithEvents btn_AdjustSelectionBR As System.Windows.Forms.Button
    Friend WithEvents btn_AdjustSelectionBD As System.Windows.Forms.Button
    Friend WithEvents pic_PatternCurrent As System.Windows.Forms.PictureBox
    Friend WithEvents pic_BorderCurrent As System.Windows.Forms.PictureBox
End Class
