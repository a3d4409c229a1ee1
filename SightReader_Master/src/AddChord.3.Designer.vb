Partial Class AddChord
    Inherits System.Windows.Forms.Form

    Friend WithEvents F3 As System.Windows.Forms.Label
    Friend WithEvents Gb3 As System.Windows.Forms.Label
    Friend WithEvents G3 As System.Windows.Forms.Label
    Friend WithEvents Ab3 As System.Windows.Forms.Label
    Friend WithEvents A3 As System.Windows.Forms.Label
    Friend WithEvents Bb3 As System.Windows.Forms.Label
    Friend WithEvents B3 As System.Windows.Forms.Label
    Friend WithEvents C3 As System.Windows.Forms.Label
    Friend WithEvents Db3 As System.Windows.Forms.Label
    Friend WithEvents D31 As System.Windows.Forms.Label
    Friend WithEvents Eb31 As System.Windows.Forms.Label
    Friend WithEvents E31 As System.Windows.Forms.Label
    Friend WithEvents F31 As System.Windows.Forms.Label
    Friend WithEvents A2 As System.Windows.Forms.Label
    Friend WithEvents Bb2 As System.Windows.Forms.Label
    Friend WithEvents B2 As System.Windows.Forms.Label
    Friend WithEvents C2 As System.Windows.Forms.Label
    Friend WithEvents Db2 As System.Windows.Forms.Label
    Friend WithEvents D2 As System.Windows.Forms.Label
    Friend WithEvents Eb2 As System.Windows.Forms.Label
    Friend WithEvents E2 As System.Windows.Forms.Label
    Friend WithEvents F2 As System.Windows.Forms.Label
    Friend WithEvents Gb2 As System.Windows.Forms.Label
    Friend WithEvents G2 As System.Windows.Forms.Label
    Friend WithEvents Ab2 As System.Windows.Forms.Label
    Friend WithEvents A21 As System.Windows.Forms.Label
    Friend WithEvents Bb21 As System.Windows.Forms.Label
    Friend WithEvents B21 As System.Windows.Forms.Label
    Friend WithEvents C21 As System.Windows.Forms.Label
    Friend WithEvents E1 As System.Windows.Forms.Label
    Friend WithEvents F1 As System.Windows.Forms.Label
    Friend WithEvents Gb1 As System.Windows.Forms.Label
    Friend WithEvents G1 As System.Windows.Forms.Label
    Friend WithEvents Ab1 As System.Windows.Forms.Label
    Friend WithEvents A1 As System.Windows.Forms.Label
    Friend WithEvents Bb1 As System.Windows.Forms.Label
    Friend WithEvents B1 As System.Windows.Forms.Label
    Friend WithEvents C1 As System.Windows.Forms.Label
    Friend WithEvents Db1 As System.Windows.Forms.Label
    Friend WithEvents D1 As System.Windows.Forms.Label
    Friend WithEvents Eb1 As System.Windows.Forms.Label
    Friend WithEvents E11 As System.Windows.Forms.Label
    Friend WithEvents F11 As System.Windows.Forms.Label
    Friend WithEvents Gb11 As System.Windows.Forms.Label
    Friend WithEvents G11 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents SaveBtn As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LoadBtn As System.Windows.Forms.Button
    Friend WithEvents EnharmonicCheckbox As System.Windows.Forms.CheckBox
    Friend WithEvents Keylist As System.Windows.Forms.ComboBox

    Friend WithEvents Button1 As System.Windows.Forms.Button

    Friend WithEvents NameText As System.Windows.Forms.TextBox

    Friend WithEvents DescriptionText As System.Windows.Forms.TextBox

    Friend WithEvents Rootckbox As System.Windows.Forms.CheckBox
End Class
