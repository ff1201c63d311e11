Partial Class Wymiary_Kolnierz
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox_Item As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Item As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox_Dimension As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_FaceF1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_FaceF1 As System.Windows.Forms.Label
    Friend WithEvents Label_FaceType As System.Windows.Forms.Label
    Friend WithEvents ComboBox_FaceType As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_FaceD1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_FaceD1 As System.Windows.Forms.Label
    Friend WithEvents Label_FlangeType As System.Windows.Forms.Label
    Friend WithEvents ComboBox_FlangeType As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_S As System.Windows.Forms.TextBox
    Friend WithEvents Label_S As System.Windows.Forms.Label
    Friend WithEvents TextBox_N1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_N1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_H3 As System.Windows.Forms.TextBox
    Friend WithEvents Label_H3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_H2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_H2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_C4 As System.Windows.Forms.TextBox
    Friend WithEvents Label_C4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_C2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_C2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_C1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_C1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_B1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_B1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_A As System.Windows.Forms.TextBox
    Friend WithEvents Label_A As System.Windows.Forms.Label
    Friend WithEvents TextBox_BoltSize As System.Windows.Forms.TextBox
    Friend WithEvents Label_BoltSize As System.Windows.Forms.Label
    Friend WithEvents TextBox_BoltNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label_BoltNumber As System.Windows.Forms.Label
    Friend WithEvents TextBox_L As System.Windows.Forms.TextBox
    Friend WithEvents Label_L As System.Windows.Forms.Label
    Friend WithEvents TextBox_ItemStandard As System.Windows.Forms.TextBox
    Friend WithEvents Label_ItemStandard As System.Windows.Forms.Label
    Friend WithEvents Button_ItemStandard As System.Windows.Forms.Button

End Class
