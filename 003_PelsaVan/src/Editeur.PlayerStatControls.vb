' Declares the controls of the Editeur form as Friend WithEvents fields: labels, one picture box,
' two charts and a set of NumericUpDown inputs. Editeur is partial and inherits
' PESLib.Player.FormExtended. Friend makes each control reachable from anywhere in the assembly.
' WithEvents lets any part of the class bind handlers with Handles clauses. Each field is Nothing
' until something assigns it, so reading a property before that raises NullReferenceException.
Partial Public Class Editeur
    Inherits PESLib.Player.FormExtended
    ''' <summary>
    ''' Because these labels are WithEvents fields, assigning a new Label to one of them moves every
    ''' Handles-bound handler from the old instance to the new one.
    ''' </summary>
    Friend WithEvents Label807 As System.Windows.Forms.Label
    Friend WithEvents Label808 As System.Windows.Forms.Label
    Friend WithEvents Label809 As System.Windows.Forms.Label
    Friend WithEvents Label810 As System.Windows.Forms.Label
    Friend WithEvents Label811 As System.Windows.Forms.Label
    Friend WithEvents Label812 As System.Windows.Forms.Label
    Friend WithEvents Label813 As System.Windows.Forms.Label
    Friend WithEvents Label814 As System.Windows.Forms.Label
    Friend WithEvents Label815 As System.Windows.Forms.Label
    Friend WithEvents Label816 As System.Windows.Forms.Label
    Friend WithEvents Label817 As System.Windows.Forms.Label
    Friend WithEvents Label818 As System.Windows.Forms.Label
    Friend WithEvents Label819 As System.Windows.Forms.Label
    Friend WithEvents Label820 As System.Windows.Forms.Label
    Friend WithEvents Label821 As System.Windows.Forms.Label
    Friend WithEvents Label822 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label774 As System.Windows.Forms.Label
    Friend WithEvents Label775 As System.Windows.Forms.Label
    Friend WithEvents Label776 As System.Windows.Forms.Label
    Friend WithEvents Label777 As System.Windows.Forms.Label
    Friend WithEvents Label778 As System.Windows.Forms.Label
    Friend WithEvents Label779 As System.Windows.Forms.Label
    Friend WithEvents Label780 As System.Windows.Forms.Label
    Friend WithEvents Label781 As System.Windows.Forms.Label
    Friend WithEvents Label782 As System.Windows.Forms.Label
    Friend WithEvents Label783 As System.Windows.Forms.Label
    Friend WithEvents Label784 As System.Windows.Forms.Label
    Friend WithEvents Label785 As System.Windows.Forms.Label
    Friend WithEvents Label786 As System.Windows.Forms.Label
    Friend WithEvents Label787 As System.Windows.Forms.Label
    Friend WithEvents Label788 As System.Windows.Forms.Label
    Friend WithEvents Label789 As System.Windows.Forms.Label
    Friend WithEvents Label790 As System.Windows.Forms.Label
    Friend WithEvents Label791 As System.Windows.Forms.Label
    Friend WithEvents Label792 As System.Windows.Forms.Label
    Friend WithEvents Label793 As System.Windows.Forms.Label
    Friend WithEvents Label794 As System.Windows.Forms.Label
    Friend WithEvents Label799 As System.Windows.Forms.Label
    ''' <summary>
    ''' A single PictureBox; being WithEvents, its Click or Paint events can be handled by name in
    ''' any part of this partial class.
    ''' </summary>
    Friend WithEvents PictureBoxStronger_Foot As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Both charts come from System.Windows.Forms.DataVisualization.Charting, so the project must
    ''' reference that assembly for these declarations to compile.
    ''' </summary>
    Friend WithEvents Chart_Player1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart_Player2 As System.Windows.Forms.DataVisualization.Charting.Chart
    ''' <summary>
    ''' NumericUpDown holds a Decimal Value kept within Minimum to Maximum; assigning a value
    ''' outside that range throws ArgumentOutOfRangeException. ValueChanged also fires when code
    ''' sets Value, so Handles-bound handlers on these fields run during programmatic loading as
    ''' well as on user edits.
    ''' </summary>
    Friend WithEvents NUDPrecisionTir As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDVtPasseLongue As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDJeuEquipe As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDTechniqueGardien As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDMental As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDAgressivite As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDTechnique As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDDetente As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDTete As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDEffet As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDPrecisionCF As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDTechniqueTir As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDPuissanceTir As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDAttaque As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDPrPasseLongue As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDVtPasseCourte As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUDPrPasseCourte As System.Windows.Forms.NumericUpDown
End Class
