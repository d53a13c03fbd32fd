Imports PESLib
Imports PESLib.Player

Imports FreeImageAPI
Imports FreeImageAPI.Metadata
Imports FreeImageAPI.Metadata.Tiff
Imports PelsaVan.FormConverter

Partial Public Class Editeur
    Inherits FormExtended

#Region "Windows Created Code"

    ''' <summary>
    ''' Declaring these fields WithEvents lets methods bind to them with a Handles clause. Assigning
    ''' another control to such a field moves those handlers to the new instance, and renaming a
    ''' field breaks every Handles clause that names it.
    ''' </summary>
    Friend WithEvents TextBoxML_League As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Friend access makes these fields reachable from any code in the same assembly, not only from
    ''' Editeur. Because the class is Partial, every other part of Editeur uses them as its own
    ''' members. Each field holds Nothing until a control is assigned to it, so touching one before
    ''' that throws NullReferenceException.
    ''' </summary>
    Friend WithEvents Label993 As System.Windows.Forms.Label
    Friend WithEvents TextBoxML_Division As System.Windows.Forms.TextBox
    Friend WithEvents Label994 As System.Windows.Forms.Label
    Friend WithEvents TextBoxML_Week As System.Windows.Forms.TextBox
    Friend WithEvents Label995 As System.Windows.Forms.Label
    Friend WithEvents TextBoxML_Fixture As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A GroupBox is a container. Controls added to its Controls collection are placed relative to
    ''' it, and they are hidden or disabled along with it.
    ''' </summary>
    Friend WithEvents GroupBox166 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Setting PictureBox.Image does not dispose the image it replaces. Code that swaps stadium
    ''' pictures repeatedly should dispose the old Image itself if it owns it.
    ''' </summary>
    Friend WithEvents PictureBoxStadeML As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' SelectedIndex is -1 while nothing is selected. Assigning SelectedIndex from code raises
    ''' SelectedIndexChanged just as a user pick does, so any handler here also runs while data is
    ''' being loaded.
    ''' </summary>
    Friend WithEvents ComboBoxStadeML As System.Windows.Forms.ComboBox
    Friend WithEvents Label873 As System.Windows.Forms.Label
    Friend WithEvents GroupBox167 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxMLTeamName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMLTeamAbrev As System.Windows.Forms.TextBox
    Friend WithEvents Label881 As System.Windows.Forms.Label
    Friend WithEvents Label880 As System.Windows.Forms.Label
    Friend WithEvents Label879 As System.Windows.Forms.Label
    Friend WithEvents Label878 As System.Windows.Forms.Label
    Friend WithEvents Label877 As System.Windows.Forms.Label
    ''' <summary>
    ''' The same image-ownership rule applies to both logo PictureBoxes: replacing Image leaves
    ''' disposal of the previous bitmap to the caller.
    ''' </summary>
    Friend WithEvents PictureBoxLogo128ML As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLogo64ML As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents Label876 As System.Windows.Forms.Label
    ''' <summary>
    ''' Both ComboBoxes raise their selection events on programmatic changes too, so load code that
    ''' sets them may trigger handlers before other fields are filled.
    ''' </summary>
    Friend WithEvents ComboBoxChantsML As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox188 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxLogoML As System.Windows.Forms.ComboBox
    Friend WithEvents Label875 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckedChanged fires whenever Checked changes, whether by a click or by code. A handler that
    ''' updates other check boxes in response can cascade.
    ''' </summary>
    Friend WithEvents CheckBoxCheckAll_S_Cards As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A ToolStripSeparator only draws a divider between neighbouring items and holds no data.
    ''' </summary>
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' The menu item does its work through its Click event. A Handles clause on this field is what
    ''' binds it.
    ''' </summary>
    Friend WithEvents FMtoPESConverterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' ToolStripTextBox wraps a TextBox inside the tool strip. Its Text is always a string, so
    ''' numbers need converting in both directions.
    ''' </summary>
    Friend WithEvents ToolStripTextBox_FreePlayers As System.Windows.Forms.ToolStripTextBox
    ''' <summary>
    ''' A ToolStripLabel displays text in the tool strip and accepts no input.
    ''' </summary>
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Label692 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Button acts only through Click. A method bound with a Handles clause on BtnStats5 runs
    ''' once per press.
    ''' </summary>
    Friend WithEvents BtnStats5 As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Boots_Nationality As System.Windows.Forms.ComboBox
    Friend WithEvents Label704 As System.Windows.Forms.Label
    Friend WithEvents Label699 As System.Windows.Forms.Label
    Friend WithEvents Label702 As System.Windows.Forms.Label
    Friend WithEvents Label703 As System.Windows.Forms.Label
    Friend WithEvents Label700 As System.Windows.Forms.Label
    Friend WithEvents Label701 As System.Windows.Forms.Label
    Friend WithEvents Label696 As System.Windows.Forms.Label
    Friend WithEvents Label697 As System.Windows.Forms.Label
    Friend WithEvents Label698 As System.Windows.Forms.Label
    Friend WithEvents Label695 As System.Windows.Forms.Label
    Friend WithEvents Label694 As System.Windows.Forms.Label
    Friend WithEvents Label693 As System.Windows.Forms.Label
    Friend WithEvents Label705 As System.Windows.Forms.Label
    ''' <summary>
    ''' As with the other combo boxes, SelectedIndex starts at -1 until an item is chosen, and code
    ''' must handle that value before indexing any list with it.
    ''' </summary>
    Friend WithEvents ComboBox_StatsIndiv As System.Windows.Forms.ComboBox
    Friend WithEvents Label739 As System.Windows.Forms.Label
    Friend WithEvents Label738 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal. Setting it outside Minimum..Maximum throws
    ''' ArgumentOutOfRangeException, so clamp values read from a file before assigning them here or
    ''' to NUDPrecDrib.
    ''' </summary>
    Friend WithEvents NUD_StatsIndiv As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label766 As System.Windows.Forms.Label
    Friend WithEvents Label767 As System.Windows.Forms.Label
    Friend WithEvents Label768 As System.Windows.Forms.Label
    Friend WithEvents Label769 As System.Windows.Forms.Label
    Friend WithEvents Label770 As System.Windows.Forms.Label
    Friend WithEvents Label771 As System.Windows.Forms.Label
    Friend WithEvents Label773 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button_StatsIndiv raises Click on each press. Its effect depends entirely on the handler
    ''' bound to it.
    ''' </summary>
    Friend WithEvents Button_StatsIndiv As System.Windows.Forms.Button
    ''' <summary>
    ''' Assigning Value from code raises ValueChanged, the same as a user edit.
    ''' </summary>
    Friend WithEvents NUDPrecDrib As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' PictureBox_Nation follows the same Image rule: the previous image is not disposed when a new
    ''' one is set.
    ''' </summary>
    Friend WithEvents PictureBox_Nation As System.Windows.Forms.PictureBox
    Friend WithEvents Label800 As System.Windows.Forms.Label
    Friend WithEvents Label801 As System.Windows.Forms.Label
    Friend WithEvents Label802 As System.Windows.Forms.Label
    Friend WithEvents Label803 As System.Windows.Forms.Label
    Friend WithEvents Label804 As System.Windows.Forms.Label
    Friend WithEvents Label805 As System.Windows.Forms.Label
    Friend WithEvents Label806 As System.Windows.Forms.Label
#End Region

End Class
