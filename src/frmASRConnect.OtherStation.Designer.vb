Partial Class frmASRConnect
	Inherits System.Windows.Forms.Form
#Region "Windows Form-Designer generierter Code "
	Public WithEvents OtherFrame_3 As System.Windows.Forms.GroupBox
	Friend WithEvents Other_Button_32 As System.Windows.Forms.RadioButton
	Friend WithEvents Other_Button_31 As System.Windows.Forms.RadioButton
	Friend WithEvents OtherPanel_3 As System.Windows.Forms.Panel
	Public WithEvents IPSet_Text_31 As System.Windows.Forms.TextBox
	Public WithEvents IPSet_Text_32 As System.Windows.Forms.TextBox
	Public WithEvents IPSet_Text_33 As System.Windows.Forms.TextBox
	Public WithEvents IPSet_Text_34 As System.Windows.Forms.TextBox
	Public WithEvents Adr_Label_31 As System.Windows.Forms.Label
	Public WithEvents Adr_Label_32 As System.Windows.Forms.Label
	Public WithEvents Adr_Label_33 As System.Windows.Forms.Label
	Public WithEvents OtherLabel_33 As System.Windows.Forms.Label
	Public WithEvents OtherLabel_32 As System.Windows.Forms.Label
	Public WithEvents OtherPortNo_3 As System.Windows.Forms.TextBox
	Public WithEvents OtherLabel_31 As System.Windows.Forms.Label
	Public WithEvents OtherFrame_4 As System.Windows.Forms.GroupBox
	Friend WithEvents Other_Button_42 As System.Windows.Forms.RadioButton
	Friend WithEvents Other_Button_41 As System.Windows.Forms.RadioButton
	Friend WithEvents OtherPanel_4 As System.Windows.Forms.Panel
	Public WithEvents IPSet_Text_41 As System.Windows.Forms.TextBox
	Public WithEvents IPSet_Text_42 As System.Windows.Forms.TextBox
	Public WithEvents IPSet_Text_43 As System.Windows.Forms.TextBox
	Public WithEvents IPSet_Text_44 As System.Windows.Forms.TextBox
	Public WithEvents Adr_Label_41 As System.Windows.Forms.Label
	Public WithEvents Adr_Label_42 As System.Windows.Forms.Label
	Public WithEvents Adr_Label_43 As System.Windows.Forms.Label
	Public WithEvents OtherLabel_43 As System.Windows.Forms.Label
	Public WithEvents OtherLabel_42 As System.Windows.Forms.Label
	Public WithEvents OtherPortNo_4 As System.Windows.Forms.TextBox
	Public WithEvents OtherLabel_41 As System.Windows.Forms.Label
	Public WithEvents OtherFrame_5 As System.Windows.Forms.GroupBox
	Friend WithEvents Other_Button_52 As System.Windows.Forms.RadioButton
	Friend WithEvents Other_Button_51 As System.Windows.Forms.RadioButton
	Friend WithEvents OtherPanel_5 As System.Windows.Forms.Panel
	Public WithEvents IPSet_Text_51 As System.Windows.Forms.TextBox
	Public WithEvents IPSet_Text_52 As System.Windows.Forms.TextBox
	Public WithEvents IPSet_Text_53 As System.Windows.Forms.TextBox
	Public WithEvents IPSet_Text_54 As System.Windows.Forms.TextBox
	Public WithEvents Adr_Label_51 As System.Windows.Forms.Label
	Public WithEvents Adr_Label_52 As System.Windows.Forms.Label
	Public WithEvents Adr_Label_53 As System.Windows.Forms.Label
	Public WithEvents OtherLabel_53 As System.Windows.Forms.Label
	Public WithEvents OtherLabel_52 As System.Windows.Forms.Label
	Public WithEvents OtherPortNo_5 As System.Windows.Forms.TextBox
	Public WithEvents OtherLabel_51 As System.Windows.Forms.Label
	Public WithEvents OtherFrame_6 As System.Windows.Forms.GroupBox
	Friend WithEvents Other_Button_62 As System.Windows.Forms.RadioButton
	Friend WithEvents Other_Button_61 As System.Windows.Forms.RadioButton
	Friend WithEvents OtherPanel_6 As System.Windows.Forms.Panel
	Public WithEvents IPSet_Text_61 As System.Windows.Forms.TextBox
	Public WithEvents IPSet_Text_62 As System.Windows.Forms.TextBox
#End Region
End Class
