Namespace Payslip
Partial Class frmkyuuyo
    Inherits System.Windows.Forms.Form

    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents kamoku0 As System.Windows.Forms.Label
    Friend WithEvents kamoku1 As System.Windows.Forms.Label
    Friend WithEvents kamoku2 As System.Windows.Forms.Label
    Friend WithEvents kamoku3 As System.Windows.Forms.Label
    Friend WithEvents kamoku4 As System.Windows.Forms.Label
    Friend WithEvents TotalBox0 As NorraNex.textex
    Friend WithEvents TotalBox1 As NorraNex.textex
    Friend WithEvents TotalBox2 As NorraNex.textex
    Friend WithEvents TotalBox3 As NorraNex.textex
    Friend WithEvents TotalBox4 As NorraNex.textex
    Friend WithEvents suutinyu0 As NorraNex.textex
    Friend WithEvents suutinyu1 As NorraNex.textex
    Friend WithEvents suutinyu2 As NorraNex.textex
    Friend WithEvents suutinyu3 As NorraNex.textex
    Friend WithEvents suutinyu4 As NorraNex.textex
    Friend WithEvents kamoku5 As System.Windows.Forms.Label
    Friend WithEvents kamoku6 As System.Windows.Forms.Label
    Friend WithEvents kamoku7 As System.Windows.Forms.Label
    Friend WithEvents kamoku8 As System.Windows.Forms.Label
    Friend WithEvents kamoku9 As System.Windows.Forms.Label
    Friend WithEvents TotalBox5 As NorraNex.textex
    Friend WithEvents TotalBox6 As NorraNex.textex
    Friend WithEvents TotalBox7 As NorraNex.textex
    Friend WithEvents TotalBox8 As NorraNex.textex
    Friend WithEvents TotalBox9 As NorraNex.textex
    Friend WithEvents suutinyu5 As NorraNex.textex
    Friend WithEvents suutinyu6 As NorraNex.textex
    Friend WithEvents suutinyu7 As NorraNex.textex
    Friend WithEvents suutinyu8 As NorraNex.textex
    Friend WithEvents suutinyu9 As NorraNex.textex
    Friend WithEvents kamoku10 As System.Windows.Forms.Label
    Friend WithEvents kamoku11 As System.Windows.Forms.Label
    Friend WithEvents kamoku12 As System.Windows.Forms.Label
    Friend WithEvents kamoku13 As System.Windows.Forms.Label
    Friend WithEvents kamoku14 As System.Windows.Forms.Label
    Friend WithEvents TotalBox10 As NorraNex.textex
    Friend WithEvents TotalBox11 As NorraNex.textex
    Friend WithEvents TotalBox12 As NorraNex.textex
    Friend WithEvents TotalBox13 As NorraNex.textex
    Friend WithEvents TotalBox14 As NorraNex.textex
    Friend WithEvents suutinyu10 As NorraNex.textex
    Friend WithEvents suutinyu11 As NorraNex.textex
    Friend WithEvents suutinyu12 As NorraNex.textex
    Friend WithEvents suutinyu13 As NorraNex.textex
    Friend WithEvents suutinyu14 As NorraNex.textex
    Friend WithEvents kamoku15 As System.Windows.Forms.Label
    Friend WithEvents kamoku16 As System.Windows.Forms.Label
    Friend WithEvents kamoku17 As System.Windows.Forms.Label
    Friend WithEvents kamoku18 As System.Windows.Forms.Label
    Friend WithEvents kamoku19 As System.Windows.Forms.Label
    Friend WithEvents TotalBox15 As NorraNex.textex
    Friend WithEvents TotalBox16 As NorraNex.textex
    Friend WithEvents TotalBox17 As NorraNex.textex
    Friend WithEvents TotalBox18 As NorraNex.textex
    Friend WithEvents TotalBox19 As NorraNex.textex

End Class
End Namespace
