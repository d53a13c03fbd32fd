' Declares the fields of a Windows Forms dialog: check boxes arranged in group boxes and a
' DevExpress group control, a status-bar label, public data-holding fields and private integer
' fields. The DesignerGenerated attribute marks the class as one managed by the Windows Forms
' designer. Controls are declared WithEvents, so methods of the class can bind to their events
' through Handles clauses. The public fields can be read and replaced by any code that holds the
' form instance, so they can carry state into or out of the dialog.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PES2013_Import_OF2_Form
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets code anywhere in the same assembly read each box's Checked state, not
    ''' just the form itself.
    ''' </summary>
    Friend WithEvents CheckBox_Import_Short_Team_Name_OF2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Import_Players_Numbers_OF2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Import_Fans_Colors_OF2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Import_Chants_OF2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Import_Stadium_OF2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Import_Formation_OF2013 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' This container comes from the DevExpress XtraEditors library, while the boxes below are
    ''' standard Windows Forms GroupBox controls.
    ''' </summary>
    Friend WithEvents GroupControl18 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_Check_National_OF2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Imported_Player_Exist_OF1_OF2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Face_Built_OF2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Add_1_Year_OF2013 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_Existing_Players_Position_2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Existing_Players_Weight_2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Existing_Players_Height_2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Existing_Players_Age_2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Existing_Players_Nationality_2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Existing_Players_Names_2013 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_Import_Physique_OF2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Import_Appearance_OF2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Import_Basic_OF2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Import_Positions_OF2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Import_Player_Name_OF2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Import_Accessories_OF2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Import_Motions_OF2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Import_Abilities_OF2013 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Import_Player_Index_OF2013 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Being a ToolStripStatusLabel, it only appears once it is added to a StatusStrip's items.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel_Number_Teams As System.Windows.Forms.ToolStripStatusLabel

    ''' <summary>
    ''' These are plain public fields rather than properties, so every reference here starts as
    ''' Nothing until some code assigns it.
    ''' </summary>
    Public row As System.Data.DataRow
    Public vue_triee As DataView
    Public TableFormationAffichage As DataTable
    Public tableDuplicate_2013 As DataTable
    Public tableDuplicate2_2013 As DataTable
    Public tableSearch As DataTable
    ''' <summary>
    ''' One statement declares four Integer fields, and each starts at 0.
    ''' </summary>
    Public maxLine, ListIndex, LoadCSV, IndexPlayer As Integer
    Public PlayerName As String
    Public dvTeam As DataView

#Region "Variable Declaration"

    ''' <summary>
    ''' Dim at class level makes these fields Private to the form, and each starts at 0.
    ''' </summary>
    Dim idteam As Integer
    Dim idteam2 As Integer
    Dim idteam3 As Integer
    Dim idteam4 As Integer

    ''' <summary>
    ''' As with every Integer field in this region, a value read before any assignment is 0.
    ''' </summary>
    Dim Sum As Integer
    Dim Attack As Integer
    Dim Defence As Integer

    Dim Body_Balance As Integer
    Dim Stamina As Integer
    Dim Top_Speed As Integer
    Dim Response As Integer
    Dim Explosive As Integer
    Dim Dribble_Acc As Integer
    Dim Dribble_Speed As Integer
    Dim S_P_Acc As Integer
    Dim S_P_Speed As Integer
    Dim L_P_Acc As Integer
    Dim L_P_Speed As Integer
    Dim Shot_Acc As Integer
    Dim Kicking As Integer
    Dim Header As Integer
    Dim Jump As Integer
    Dim Ball_Ctrl As Integer
    Dim GK_Skill As Integer
    Dim Overall As Integer

    ''' <summary>
    ''' Each name here gets its own Private Integer, so a total over them has to add the fields one
    ''' by one.
    ''' </summary>
    Dim CF As Integer
    Dim SS As Integer
    Dim WF As Integer
    Dim AMF As Integer
    Dim SMF As Integer
    Dim CMF As Integer
    Dim DMF As Integer
    Dim SB As Integer
    Dim CB As Integer
    Dim SW As Integer
    Dim GK As Integer

    Dim Resistance_Rate As Integer
    Dim Physical_Rate As Integer
    Dim Speed_Rate As Integer
    Dim Technique_Rate As Integer
    Dim Count_Cards As Integer

#End Region

End Class
