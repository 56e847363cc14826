Partial Class frmUtil
    Inherits System.Windows.Forms.Form

    Friend WithEvents tbtSICPrimary As TextBoxTime.TextBoxTime
    Friend WithEvents tbtSICSecondary As TextBoxTime.TextBoxTime
    Friend WithEvents tbtSICInstructor As TextBoxTime.TextBoxTime
    Friend WithEvents tbtSICEvaluator As TextBoxTime.TextBoxTime
    Friend WithEvents tbtSICOther As TextBoxTime.TextBoxTime
    Friend WithEvents cbO15 As System.Windows.Forms.CheckBox
    Friend WithEvents cbO14 As System.Windows.Forms.CheckBox
    Friend WithEvents cbO13 As System.Windows.Forms.CheckBox
    Friend WithEvents cbO12 As System.Windows.Forms.CheckBox
    Friend WithEvents cbO11 As System.Windows.Forms.CheckBox
    Friend WithEvents cbO10 As System.Windows.Forms.CheckBox
    Friend WithEvents cbO9 As System.Windows.Forms.CheckBox
    Friend WithEvents cbO8 As System.Windows.Forms.CheckBox
    Friend WithEvents cbO7 As System.Windows.Forms.CheckBox
    Friend WithEvents cbO6 As System.Windows.Forms.CheckBox
    Friend WithEvents cbO5 As System.Windows.Forms.CheckBox
    Friend WithEvents cbO4 As System.Windows.Forms.CheckBox
    Friend WithEvents cbO3 As System.Windows.Forms.CheckBox
    Friend WithEvents cbO2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbO1 As System.Windows.Forms.CheckBox
    Friend WithEvents dtvOther As Resco.Controls.DetailView
    Friend WithEvents tbtONight As TextBoxTime.TextBoxTime
    Friend WithEvents tbtOIFR As TextBoxTime.TextBoxTime
    Friend WithEvents tbtOXCountry As TextBoxTime.TextBoxTime
    Friend WithEvents tbtOSolo As TextBoxTime.TextBoxTime
    Friend WithEvents tbtODualR As TextBoxTime.TextBoxTime
    Friend WithEvents tbtOSimIFR As TextBoxTime.TextBoxTime
    Friend WithEvents tbtOFormation As TextBoxTime.TextBoxTime
    Friend WithEvents tbtOSimulator As TextBoxTime.TextBoxTime
    Friend WithEvents tbtOCust01 As TextBoxTime.TextBoxTime
    Friend WithEvents tbtOCust02 As TextBoxTime.TextBoxTime
    Friend WithEvents tbtOPrimary As TextBoxTime.TextBoxTime
    Friend WithEvents tbtOSecondary As TextBoxTime.TextBoxTime
    Friend WithEvents tbtOInstructor As TextBoxTime.TextBoxTime
    Friend WithEvents tbtOEvaluator As TextBoxTime.TextBoxTime
    Friend WithEvents tbtOOther As TextBoxTime.TextBoxTime
    Friend WithEvents tbtPICTotal As TextBoxTime.TextBoxTime
    Friend WithEvents tbtSICTotal As TextBoxTime.TextBoxTime
    Friend WithEvents tbtOTotal As TextBoxTime.TextBoxTime
    Friend WithEvents gbSIC As System.Windows.Forms.GroupBox
    Friend WithEvents gbOther As System.Windows.Forms.GroupBox
    Friend WithEvents tbtGrandTotal As TextBoxTime.TextBoxTime
    Friend WithEvents tbtPICSimIFR As TextBoxTime.TextBoxTime
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label

End Class
