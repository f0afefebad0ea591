Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents PicPur As System.Windows.Forms.PictureBox
    Friend WithEvents PicRet As System.Windows.Forms.PictureBox
    Friend WithEvents PnlApp As System.Windows.Forms.Panel
    Friend WithEvents PicApp As System.Windows.Forms.PictureBox
    Friend WithEvents PicEvent As System.Windows.Forms.PictureBox
    Friend WithEvents PicFollow As System.Windows.Forms.PictureBox
    Friend WithEvents PnlPat As System.Windows.Forms.Panel
    Friend WithEvents PicPat As System.Windows.Forms.PictureBox
    Friend WithEvents PicPres As System.Windows.Forms.PictureBox
    Friend WithEvents PicMid As System.Windows.Forms.PictureBox
    Friend WithEvents PicPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents PicReminder As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents NewAppToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PatientToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VaccinationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabTestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VaccinationToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabTestToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PatientvaccinationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PatientLabTestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PicLabTest As System.Windows.Forms.PictureBox
    Friend WithEvents PicVaccination As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripButton15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdmissionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HospitalStractureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdmissionToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TRecieptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecieptsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripadmision As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ActivateProductToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
