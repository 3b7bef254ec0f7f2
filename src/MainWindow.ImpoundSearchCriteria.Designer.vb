Partial Class MainWindow
    Inherits System.Windows.Forms.Form

    Friend WithEvents FNDIMPlblImpoundEndData As Label
    Friend WithEvents FNDIMPlblImpoundStartData As Label
    Friend WithEvents FNDIMPbtnDetails As Button
    Friend WithEvents FNDIMPlblQueryType As Label
    Friend WithEvents FNDIMPlblCurrentQuery As Label
    Friend WithEvents FNDIMPlvwInventory As ListView
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents FNDIMPchkOR7 As CheckBox
    Friend WithEvents FNDIMPchkOR6 As CheckBox
    Friend WithEvents FNDIMPchkOR5 As CheckBox
    Friend WithEvents FNDIMPchkOR4 As CheckBox
    Friend WithEvents FNDIMPchkOR3 As CheckBox
    Friend WithEvents FNDIMPchkOR2 As CheckBox
    Friend WithEvents FNDIMPlblUse As Label
    Friend WithEvents FNDIMPlblOR As Label
    Friend WithEvents FNDIMPbtnExecuteSearch As Button
    Friend WithEvents FNDIMPtxtCriteria7 As TextBox
    Friend WithEvents FNDIMPcboOperand7 As ComboBox
    Friend WithEvents FNDIMPcboDBSelect7 As ComboBox
    Friend WithEvents FNDIMPchkUse7 As CheckBox
    Friend WithEvents FNDIMPtxtCriteria6 As TextBox
    Friend WithEvents FNDIMPcboOperand6 As ComboBox
    Friend WithEvents FNDIMPcboDBSelect6 As ComboBox
    Friend WithEvents FNDIMPchkUse6 As CheckBox
    Friend WithEvents FNDIMPtxtCriteria5 As TextBox
    Friend WithEvents FNDIMPcboOperand5 As ComboBox
    Friend WithEvents FNDIMPcboDBSelect5 As ComboBox
    Friend WithEvents FNDIMPchkUse5 As CheckBox
    Friend WithEvents FNDIMPtxtCriteria4 As TextBox
    Friend WithEvents FNDIMPcboOperand4 As ComboBox
    Friend WithEvents FNDIMPcboDBSelect4 As ComboBox
    Friend WithEvents FNDIMPchkUse4 As CheckBox
    Friend WithEvents FNDIMPtxtCriteria3 As TextBox
    Friend WithEvents FNDIMPcboOperand3 As ComboBox
    Friend WithEvents FNDIMPcboDBSelect3 As ComboBox
    Friend WithEvents FNDIMPchkUse3 As CheckBox
    Friend WithEvents FNDIMPtxtCriteria2 As TextBox
    Friend WithEvents FNDIMPcboOperand2 As ComboBox
    Friend WithEvents FNDIMPcboDBSelect2 As ComboBox
    Friend WithEvents FNDIMPchkUse2 As CheckBox
    Friend WithEvents FNDIMPchkCurrentInventory As CheckBox
    Friend WithEvents FNDIMPtxtCriteria1 As TextBox
End Class
