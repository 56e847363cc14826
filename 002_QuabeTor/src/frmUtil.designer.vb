Partial Class frmUtil
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents dvPIC As Resco.Controls.DetailView
    Friend WithEvents tbtPICNight As TextBoxTime.TextBoxTime
    Friend WithEvents tbtPICIFR As TextBoxTime.TextBoxTime
    Friend WithEvents tbtPICSolo As TextBoxTime.TextBoxTime
    Friend WithEvents tbtPICDualR As TextBoxTime.TextBoxTime
    Friend WithEvents tbtPICCust01 As TextBoxTime.TextBoxTime
    Friend WithEvents tbtPICCust02 As TextBoxTime.TextBoxTime
    Friend WithEvents tbtPICPrimary As TextBoxTime.TextBoxTime
    Friend WithEvents tbtPICSecondary As TextBoxTime.TextBoxTime
    Friend WithEvents tbtPICInstructor As TextBoxTime.TextBoxTime
    Friend WithEvents tbtPICEvaluator As TextBoxTime.TextBoxTime
    Friend WithEvents tbtPICOther As TextBoxTime.TextBoxTime
    Friend WithEvents cb15 As System.Windows.Forms.CheckBox
    Friend WithEvents cb14 As System.Windows.Forms.CheckBox
    Friend WithEvents cb13 As System.Windows.Forms.CheckBox
    Friend WithEvents cb12 As System.Windows.Forms.CheckBox
    Friend WithEvents cb11 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSIC15 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSIC14 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSIC13 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSIC12 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSIC11 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSIC10 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSIC9 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSIC8 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSIC7 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSIC6 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSIC5 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSIC4 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSIC3 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSIC2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSIC1 As System.Windows.Forms.CheckBox
    Friend WithEvents dtvSIC As Resco.Controls.DetailView
    Friend WithEvents tbtSICNight As TextBoxTime.TextBoxTime
    Friend WithEvents tbtSICIFR As TextBoxTime.TextBoxTime
    Friend WithEvents tbtSICXCountry As TextBoxTime.TextBoxTime
    Friend WithEvents tbtSICSolo As TextBoxTime.TextBoxTime
    Friend WithEvents tbtSICDualR As TextBoxTime.TextBoxTime
    Friend WithEvents tbtSICSimIFR As TextBoxTime.TextBoxTime
    Friend WithEvents tbtSICFormation As TextBoxTime.TextBoxTime
    Friend WithEvents tbtSICSimulator As TextBoxTime.TextBoxTime
    Friend WithEvents tbtSICCust01 As TextBoxTime.TextBoxTime
    Friend WithEvents tbtSICCust02 As TextBoxTime.TextBoxTime

End Class
