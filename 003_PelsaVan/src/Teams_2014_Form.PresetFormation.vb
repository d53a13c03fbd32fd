Imports Microsoft.VisualBasic.Constants
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports PES2014Lib.Common
Imports PES2014Lib.Formation
Imports PES2014Lib
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports Be.Windows.Forms
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Helpers

Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows a preset formation. It marks the captain icon, fills shirt numbers and names for all
    ''' eleven players from the current data source, and places the ten outfield markers and their
    ''' name tags. TableauForm must have at least 10 rows and 2 columns of integer text. A shorter
    ''' array or a non-numeric cell throws inside the Try, and the remaining placement is skipped.
    ''' </summary>
    Private Sub AfficherFormationPredefini(ByVal TableauForm(,) As String)

        ' ComboBoxCap.SelectedIndex chooses the captain. Index 0 is the goalkeeper and index n
        ' (1..10) is LabelControl_P(n+1). Every branch sets all eleven markers, not just the
        ' captain's. This clears the icon of a previously chosen captain, so a new branch must
        ' also set all eleven.
        Select Case ComboBoxCap.SelectedIndex
            ' Goalkeeper is captain. Every other marker gets the plain icons.
            Case 0
                ' The goalkeeper marker gets the captain variant on all three appearance slots.
                ' Image is shown at rest, HoverImage while the pointer is over the label, and
                ' PressedImage while it is held down. Hover and pressed share the same
                ' selected-captain picture, so pressing this marker looks the same as hovering
                ' over it. If only Image were switched, hovering would fall back to a plain
                ' selected icon and the captain mark would seem to disappear.
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                ' P2 through P11 now take the plain set: Form_icon0 at rest and Form_icon0_sel on
                ' hover and press. These ten resets are what remove the captain mark from an
                ' earlier choice. For example, if the previous call used index 4, P5 carried the
                ' captain icon, and this block turns it back to plain.
                LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' Same plain set as P2. Each outfield block in a branch differs from the others
                ' only in the control name, so a new marker added to the pitch needs one such
                ' block in every branch, including Case Else.
                LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' Plain icons for P4. The assignments are independent of each other, so their
                ' order within a branch does not affect the result.
                LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' Plain icons for P5. Nothing here reads the previous appearance; every call
                ' overwrites it, so the outcome depends only on the current SelectedIndex.
                LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' Plain icons for P6, keeping the rule of one captain marker at most.
                LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' Plain icons for P7.
                LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' Plain icons for P8.
                LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' Plain icons for P9.
                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' Plain icons for P10.
                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' Plain icons for P11, the last marker in this branch. After it, exactly one
                ' marker (the goalkeeper) shows the captain images.
                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel


            ' Index 1 maps to P2, the first outfield marker. The goalkeeper is reset first, which
            ' matters when the previous captain came from index 0.
            Case 1
                ' The goalkeeper drops back to the plain trio. Without this line, a goalkeeper
                ' captain chosen earlier would keep the captain icon next to the new one.
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' P2 receives the captain trio. The other nine outfield markers below are set
                ' plain, so after this branch only P2 carries a captain image.
                LabelControl_P2.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                ' The remaining markers from here to P11 get the plain set, exactly as in the
                ' goalkeeper branch.
                LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel

            ' Index 2 maps to P3. Apart from which block uses the _Cap resources, this branch is
            ' the same as every other one.
            Case 2
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' P3 becomes the captain marker. GK and P2 above, and P4 to P11 below, are plain.
                LabelControl_P3.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel

            ' Index 3 maps to P4. For indexes 1 to 10 the marker suffix is always the index plus
            ' one. Reordering the items of ComboBoxCap would therefore move the icon onto a
            ' different marker than the one the user picked.
            Case 3
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' P4 gets the captain trio. Every other block in this branch uses Form_icon0 and
                ' Form_icon0_sel.
                LabelControl_P4.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel

            ' Index 4 maps to P5.
            Case 4
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' P5 is the captain marker here. The ten plain blocks around it clear any captain
                ' icon left by an earlier call.
                LabelControl_P5.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel

            ' Index 5 maps to P6.
            Case 5
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' P6 takes the captain images. All other markers in this branch are plain.
                LabelControl_P6.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel

            ' Index 6 maps to P7.
            Case 6
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' P7 gets the captain trio.
                LabelControl_P7.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel

            ' Index 7 maps to P8.
            Case 7
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' P8 takes the captain images. The blocks before and after it reset the rest.
                LabelControl_P8.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel

            ' Index 8 maps to P9.
            Case 8
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' P9 gets the captain trio.
                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel

            ' Index 9 maps to P10.
            Case 9
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' P10 takes the captain images. P11 below it is reset to plain.
                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel

            ' Index 10 maps to P11, the highest index handled. SelectedIndex 11 or more falls
            ' through to Case Else.
            Case 10
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' P11 gets the captain trio. It is the last block, so every earlier marker in this
                ' branch is already plain.
                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

            ' Reached for -1 (nothing selected) and for any index above 10. No marker gets the
            ' captain icon then.
            Case Else
                ' Case Else sets the plain trio on all eleven markers, the same result as clearing
                ' the captain.
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel

        End Select

        ' Any exception in this block is swallowed with no message. Whatever ran before the
        ' failing line stays applied, and everything after it is skipped. For example, a missing
        ' row or an unconvertible cell can leave some labels with old text and no markers moved.
        ' The captain icons above are outside the block, so they are always applied.
        Try

            ' An EDIT_MODE value not listed here leaves all number and name labels unchanged. The
            ' markers are still repositioned below.
            Select Case Parametres_Generaux.EDIT_MODE

                ' Row i of the table fills the i-th marker in the order GK, P2 … P11. The table
                ' must therefore hold at least 11 rows in that order. With fewer rows, the first
                ' missing index throws and the rest of the block is skipped.
                Case "DB_MODE"
                    ' The cell is converted to String implicitly. A DBNull cell throws here, which
                    ' ends the block through the Catch.
                    LabelControl_GK.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(0).Item("N°")
                    ' Each line looks up Parametres_Generaux.Main_Form.TableFormationTmp_2014
                    ' again and indexes Rows by position. A position past the last row throws, and
                    ' so does a column name that the table lacks. Either way control goes to the
                    ' empty Catch. An integer cell such as 7 is converted implicitly to the text
                    ' "7".
                    LabelControl_P2.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(1).Item("N°")
                    LabelControl_P3.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(2).Item("N°")
                    LabelControl_P4.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(3).Item("N°")
                    LabelControl_P5.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(4).Item("N°")
                    LabelControl_P6.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(5).Item("N°")
                    LabelControl_P7.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(6).Item("N°")
                    LabelControl_P8.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(7).Item("N°")
                    LabelControl_P9.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(8).Item("N°")
                    LabelControl_P10.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(9).Item("N°")
                    ' Rows(10) is the eleventh row. A table with exactly ten rows updates the
                    ' numbers of GK to P10 and then throws here. All names and all marker
                    ' positions are then left as the previous call set them.
                    LabelControl_P11.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(10).Item("N°")


                    ' Names are filled only after all eleven numbers succeed. A failure among the
                    ' numbers leaves every name tag unchanged.
                    LabelGK.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(0).Item("Nom")
                    ' The "Nom" column is read with the same row order as "N°". Both cells for a
                    ' player must come from the same row, or a marker would show one player's
                    ' number beside another player's name.
                    LabelP2.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(1).Item("Nom")
                    LabelP3.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(2).Item("Nom")
                    LabelP4.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(3).Item("Nom")
                    LabelP5.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(4).Item("Nom")
                    LabelP6.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(5).Item("Nom")
                    LabelP7.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(6).Item("Nom")
                    LabelP8.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(7).Item("Nom")
                    LabelP9.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(8).Item("Nom")
                    LabelP10.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(9).Item("Nom")
                    ' Last name in the DB_MODE branch. After it, control leaves the Select and
                    ' reaches the placement code, which uses TableauForm and not this table.
                    LabelP11.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(10).Item("Nom")


                ' Reads the same table and row order as DB_MODE, so both branches must stay in
                ' step when the columns or the mapping change.
                Case "KITSERVER_MODE"

                    ' This block is the same as DB_MODE line for line. A change to the column
                    ' names or the row-to-marker order has to be made in both places.
                    LabelControl_GK.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(0).Item("N°")
                    LabelControl_P2.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(1).Item("N°")
                    LabelControl_P3.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(2).Item("N°")
                    LabelControl_P4.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(3).Item("N°")
                    LabelControl_P5.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(4).Item("N°")
                    LabelControl_P6.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(5).Item("N°")
                    LabelControl_P7.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(6).Item("N°")
                    LabelControl_P8.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(7).Item("N°")
                    LabelControl_P9.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(8).Item("N°")
                    LabelControl_P10.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(9).Item("N°")
                    LabelControl_P11.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(10).Item("N°")


                    ' Names for KITSERVER_MODE come from "Nom" in the same rows 0 to 10.
                    LabelGK.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(0).Item("Nom")
                    LabelP2.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(1).Item("Nom")
                    LabelP3.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(2).Item("Nom")
                    LabelP4.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(3).Item("Nom")
                    LabelP5.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(4).Item("Nom")
                    LabelP6.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(5).Item("Nom")
                    LabelP7.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(6).Item("Nom")
                    LabelP8.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(7).Item("Nom")
                    LabelP9.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(8).Item("Nom")
                    LabelP10.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(9).Item("Nom")
                    ' Last read from the table in this mode. From here on, placement depends only
                    ' on TableauForm.
                    LabelP11.Text = Parametres_Generaux.Main_Form.TableFormationTmp_2014.Rows(10).Item("Nom")

                ' These modes read from dvOrder instead of the table. The order of its rows
                ' decides which player lands on which marker, in the same GK, P2 … P11 sequence.
                ' It needs at least 11 rows.
                Case "OF_MODE", "OF_KITSERVER_MODE"

                    ' dvOrder.Item(0) is its first item, which is then indexed by column name.
                    ' Here dvOrder, not the table, decides which player sits on which marker.
                    ' Reordering its items moves players between markers without changing the
                    ' table.
                    LabelControl_GK.Text = dvOrder.Item(0)("N°")
                    LabelControl_P2.Text = dvOrder.Item(1)("N°")
                    LabelControl_P3.Text = dvOrder.Item(2)("N°")
                    LabelControl_P4.Text = dvOrder.Item(3)("N°")
                    LabelControl_P5.Text = dvOrder.Item(4)("N°")
                    LabelControl_P6.Text = dvOrder.Item(5)("N°")
                    LabelControl_P7.Text = dvOrder.Item(6)("N°")
                    LabelControl_P8.Text = dvOrder.Item(7)("N°")
                    LabelControl_P9.Text = dvOrder.Item(8)("N°")
                    LabelControl_P10.Text = dvOrder.Item(9)("N°")
                    ' Item(10) must exist. With only ten items, this line throws after GK to P10
                    ' have their numbers, and the names below are skipped.
                    LabelControl_P11.Text = dvOrder.Item(10)("N°")


                    ' Names are taken from the same dvOrder items as the numbers, so number and
                    ' name stay paired as long as dvOrder does not change between the two groups
                    ' of reads.
                    LabelGK.Text = dvOrder.Item(0)("Nom")
                    LabelP2.Text = dvOrder.Item(1)("Nom")
                    LabelP3.Text = dvOrder.Item(2)("Nom")
                    LabelP4.Text = dvOrder.Item(3)("Nom")
                    LabelP5.Text = dvOrder.Item(4)("Nom")
                    LabelP6.Text = dvOrder.Item(5)("Nom")
                    LabelP7.Text = dvOrder.Item(6)("Nom")
                    LabelP8.Text = dvOrder.Item(7)("Nom")
                    LabelP9.Text = dvOrder.Item(8)("Nom")
                    LabelP10.Text = dvOrder.Item(9)("Nom")
                    ' Last dvOrder read. Control then falls to the placement code, shared by every
                    ' EDIT_MODE value, including ones not listed above.
                    LabelP11.Text = dvOrder.Item(10)("Nom")

            End Select

            ' One x/y pair per outfield marker, P2 through P11. The goalkeeper's position is not
            ' computed here.
            Dim x2 As Integer
            ' These locals are Integer and start at 0, but each one is assigned before use. If a
            ' conversion throws part way through, the unused ones are simply discarded.
            Dim y2 As Integer

            ' The P3 pair. Like every pair, it is read only by its own marker and name tag.
            Dim x3 As Integer
            Dim y3 As Integer

            Dim x4 As Integer
            Dim y4 As Integer

            Dim x5 As Integer
            Dim y5 As Integer

            Dim x6 As Integer
            Dim y6 As Integer

            Dim x7 As Integer
            Dim y7 As Integer

            Dim x8 As Integer
            Dim y8 As Integer

            Dim x9 As Integer
            Dim y9 As Integer

            Dim x10 As Integer
            Dim y10 As Integer

            Dim x11 As Integer
            Dim y11 As Integer

            ' Column 1 of each TableauForm row is the horizontal position, scaled so 0..104 spans
            ' 283 px. A value of 0 gives x = -10 and 104 gives x = 273. CInt rounds the result,
            ' with halves going to the nearest even number.
            x2 = CInt((283 / 104) * CInt(TableauForm(0, 1)) - 10)
            ' Column 0 is the vertical position, scaled so 0..48 spans 365 px. It is inverted so
            ' that larger values sit higher on the pitch. A value of 0 gives y = 355 and 48 gives
            ' y = -10. The final -10, like the one on x, moves the marker's top-left corner 10 px
            ' up and left of the mapped point.
            y2 = CInt(365 - ((365 / 48) * CInt(TableauForm(0, 0))) - 10)
            ' The marker and its name tag are moved together. Changing one offset without the
            ' other separates the tag from its marker.
            LabelControl_P2.Location = New Point(x2, y2)
            ' The name tag sits 15 px left of and 22 px below its marker, so it always follows the
            ' marker wherever the formation puts it.
            LabelP2.Location = New Point(x2 - 15, y2 + 22)

            ' TableauForm row i positions marker P(i+2). Row 0 is P2 and row 9 is P11. The
            ' goalkeeper has no row here and is never moved. The same formula and offsets must be
            ' used for every player, or markers drift relative to each other.
            x3 = CInt((283 / 104) * CInt(TableauForm(1, 1)) - 10)
            ' Worked example: a column-0 value of 12 gives 365/48*12 = 91.25, then 365-91.25-10 =
            ' 263.75, which CInt rounds to 264. The / operator is floating-point division, so the
            ' fractional scale is kept until this final CInt.
            y3 = CInt(365 - ((365 / 48) * CInt(TableauForm(1, 0))) - 10)
            ' The marker goes to the computed point. No clamping is applied, so a value outside
            ' 0..48 or 0..104 places the marker off the 365 by 283 px area, or at negative
            ' coordinates.
            LabelControl_P3.Location = New Point(x3, y3)
            ' The tag follows the same 15 px left and 22 px down shift used for P2, so every name
            ' tag sits in the same spot relative to its marker.
            LabelP3.Location = New Point(x3 - 15, y3 + 22)

            ' Worked example: a column-1 value of 52 gives 283/104*52 = 141.5, minus 10 is 131.5.
            ' CInt rounds halves to the even integer, so x4 is 132, not 131. A value of 10 gives
            ' 27.21 - 10 = 17.21, which becomes 17.
            x4 = CInt((283 / 104) * CInt(TableauForm(2, 1)) - 10)
            ' Worked example: a column-0 value of 24 gives 365/48*24 = 182.5, then 365-182.5-10 =
            ' 172.5. Rounding to even makes y4 172.
            y4 = CInt(365 - ((365 / 48) * CInt(TableauForm(2, 0))) - 10)
            ' With x4 = 132 and y4 = 172 from the examples above, the marker's top-left corner
            ' lands at (132, 172).
            LabelControl_P4.Location = New Point(x4, y4)
            ' For that marker at (132, 172), the tag goes to (117, 194).
            LabelP4.Location = New Point(x4 - 15, y4 + 22)

            ' The inner CInt converts the TableauForm text before scaling. Decimal text is rounded
            ' there first: "26.5" becomes 26, so the fraction never reaches the scale. Non-numeric
            ' text throws InvalidCastException. A number too large for Integer throws
            ' OverflowException. Both end the block through the Catch.
            x5 = CInt((283 / 104) * CInt(TableauForm(3, 1)) - 10)
            ' Row 3 fills P5. A larger column-0 value gives a smaller y, so the marker sits higher
            ' up the pitch.
            y5 = CInt(365 - ((365 / 48) * CInt(TableauForm(3, 0))) - 10)
            LabelControl_P5.Location = New Point(x5, y5)
            LabelP5.Location = New Point(x5 - 15, y5 + 22)

            ' Row 4 fills P6. Values past 104 are not capped: 120 gives 326.5 - 10 = 316.5, which
            ' becomes 316, beyond the 273 px reached by 104.
            x6 = CInt((283 / 104) * CInt(TableauForm(4, 1)) - 10)
            ' Negative input is not rejected either: -4 gives 365 + 30.42 - 10 = 385.42, which
            ' becomes 385, below the 355 px reached by 0.
            y6 = CInt(365 - ((365 / 48) * CInt(TableauForm(4, 0))) - 10)
            LabelControl_P6.Location = New Point(x6, y6)
            LabelP6.Location = New Point(x6 - 15, y6 + 22)

            ' Row 5 fills P7. If this row fails to convert, P2 to P6 have already moved, while P7
            ' to P11 keep the positions of the previous formation. The pitch can then show two
            ' formations mixed.
            x7 = CInt((283 / 104) * CInt(TableauForm(5, 1)) - 10)
            ' The same constants 365, 48 and 10 appear in every y line. Changing the pitch size
            ' means editing all ten lines the same way.
            y7 = CInt(365 - ((365 / 48) * CInt(TableauForm(5, 0))) - 10)
            LabelControl_P7.Location = New Point(x7, y7)
            LabelP7.Location = New Point(x7 - 15, y7 + 22)

            ' Row 6 fills P8. The same 283/104 scale and -10 offset apply as for every other
            ' marker.
            x8 = CInt((283 / 104) * CInt(TableauForm(6, 1)) - 10)
            ' y8 comes from row 6, column 0.
            y8 = CInt(365 - ((365 / 48) * CInt(TableauForm(6, 0))) - 10)
            LabelControl_P8.Location = New Point(x8, y8)
            LabelP8.Location = New Point(x8 - 15, y8 + 22)

            ' Row 7 fills P9.
            x9 = CInt((283 / 104) * CInt(TableauForm(7, 1)) - 10)
            ' y9 comes from row 7, column 0.
            y9 = CInt(365 - ((365 / 48) * CInt(TableauForm(7, 0))) - 10)
            LabelControl_P9.Location = New Point(x9, y9)
            LabelP9.Location = New Point(x9 - 15, y9 + 22)

            ' Row 8 fills P10.
            x10 = CInt((283 / 104) * CInt(TableauForm(8, 1)) - 10)
            ' y10 comes from row 8, column 0.
            y10 = CInt(365 - ((365 / 48) * CInt(TableauForm(8, 0))) - 10)
            LabelControl_P10.Location = New Point(x10, y10)
            LabelP10.Location = New Point(x10 - 15, y10 + 22)

            ' Row 9 is the last one read, which is why TableauForm needs at least 10 rows.
            x11 = CInt((283 / 104) * CInt(TableauForm(9, 1)) - 10)
            ' y11 comes from row 9, column 0, the last cell read. A TableauForm with only nine
            ' rows throws on the x11 line above, and P11 keeps its old position.
            y11 = CInt(365 - ((365 / 48) * CInt(TableauForm(9, 0))) - 10)
            ' P11 is the last marker moved. After this line the method has updated every outfield
            ' marker and tag, and the Try ends without further work.
            LabelControl_P11.Location = New Point(x11, y11)
            ' The last name tag uses the same offset, so after this line all ten outfield tags sit
            ' 15 px left of and 22 px below their markers.
            LabelP11.Location = New Point(x11 - 15, y11 + 22)

        Catch ex As Exception

        End Try

    End Sub


End Class
