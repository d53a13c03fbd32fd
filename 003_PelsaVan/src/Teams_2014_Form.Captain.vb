Imports Be.Windows.Forms
Imports PES2008Lib
Imports PES2009Lib
Imports PES2010Lib
Imports PES2011Lib
Imports PES2012Lib
Imports PES2013Lib
Imports PES2014Lib
Imports PelsaVan.Player_2014_Form
Imports PelsaVan.Teams_2014_Form
Imports StickyWindow
Imports System.Windows.Forms
Imports System.Drawing
Imports zlib
Imports FreeImageAPI
Imports PelsaVan.Variables
Imports PelsaVan.Fonctions
Imports PES2014Lib.FonctionsEditeur2014

Partial Public Class Teams_2014_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Changer le capitaine
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ComboBoxCap_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCap.SelectedIndexChanged
        ' Marks the team captain on the formation display from the position chosen in
        ' ComboBoxCap. The list order must match the marker order: entry 0 is LabelControl_GK
        ' and entry n is LabelControl_P(n+1). For example, index 7 gives P8 the captain icon.
        ' Every branch sets all three images on all eleven markers, so the result depends only
        ' on the current index and never on an earlier selection.
        Select Case ComboBoxCap.SelectedIndex
            ' Entry 0 maps to the goalkeeper marker, the only one without a P number.
            Case 0
                ' The captain icon goes on GK, and every other marker below gets the normal
                ' icon set.
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0_Cap
                ' Hover and pressed share one captain image so the marker still looks like the
                ' captain while the mouse is over it or clicking it. Setting only Image would
                ' leave whatever hover and pressed images the earlier selection put there.
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                ' PressedImage reuses the same captain resource as HoverImage, so a click on the
                ' captain marker looks the same as hovering over it. A separate pressed look would
                ' need a new resource and the same change in each of the eleven captain branches,
                ' Case 0 through Case 10.
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                ' The other ten markers are reset even when only one of them changed. The
                ' handler does not know which marker held the captain icon before, so without
                ' this the old captain would keep its icon and two markers would show it.
                LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                ' Non-captain markers also use a single image for hover and pressed, matching
                ' the pair used for the captain above.
                LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                ' No shared helper sets these pairs. Changing the highlight resource for ordinary
                ' markers therefore means editing every line like this one across all twelve
                ' branches, Case Else included. A missed line would leave one marker looking
                ' different, but only when that one branch ran.
                LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' Trace from index 2 to 0: this P3 reset removes the captain icon that Case 2 put
                ' on P3, while the GK lines above give the goalkeeper the captain pair.
                LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' P4 is reset here for when the previous index was 3. For any other previous index
                ' P4 already held the normal icon, and the write sets it to the same resource
                ' again.
                LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' P5 is the last marker of the first source group. Blank lines in every branch
                ' split the markers into GK to P5, P6 to P9 and P10 to P11. The split only groups
                ' the source and has no effect on the result.
                LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' From here to the end of Case 0 the writes match Case 1 through Case 4 line for
                ' line, because the captain of those branches lies in the first group.
                LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' When the index moves from 7 to 0, this is the line that clears P8's captain
                ' image.
                LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' P10 and P11 are reset last. With eleven markers and three properties each, every
                ' branch makes exactly 33 assignments, and a twelfth marker would have to be added
                ' to all twelve branches.
                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' Trace from index 10 to 0: Case 10 left the captain pair on P11, and these three
                ' writes put the normal pair back before the handler returns.
                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel

            ' Entry 1 maps to P2. GK goes back to the normal icon it may have held as captain.
            Case 1
                ' Trace from index 0 to 1: this line removes the GK captain icon written by Case
                ' 0, and the P2 lines below add it. Afterwards only P2 shows Form_icon0_Cap.
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' P2 is the only marker in this branch given the three captain images.
                LabelControl_P2.Appearance.Image = My.Resources.Form_icon0_Cap
                ' VB identifiers are not case-sensitive, so the different capitals in
                ' Form_icon0_Cap and Form_icon0_sel_cap do not change which resource properties
                ' are read.
                LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                ' From P3 to P11 this branch repeats Case 0 exactly; only the GK and P2 lines tell
                ' the two branches apart.
                LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' After this branch none of the markers from P6 on can hold the captain image,
                ' whatever the earlier index was.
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

                ' The P10 and P11 resets here handle a move from index 9 or 10 down to 1.
                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
            ' Entry 2 maps to P3; the rest of the team is set to the normal icons.
            Case 2
                ' Trace from index 1 to 2: GK is already normal, the P2 lines just below remove
                ' the captain pair that Case 1 set, and P3 then takes it.
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' P3 takes the captain images. GK and P2 above are reset in case one of them
                ' was the captain.
                LabelControl_P3.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                ' The branches differ only in which single marker gets the three captain images.
                ' Every other line in them, like these for P4 and P5, writes the same normal set.
                LabelControl_P4.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' These P6 writes undo a captain left by a move from index 5 to 2.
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

                ' This tail of Case 2 resets P10 and P11. Every branch except Case 9 and Case 10
                ' ends with this same reset; in those two branches one of these markers is the
                ' captain.
                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
            ' Entry 3 maps to P4.
            Case 3
                ' For index 3, the first nine writes (GK through P3) set normal images and the
                ' next three set the captain pair on P4.
                LabelControl_GK.Appearance.Image = My.Resources.Form_icon0
                LabelControl_GK.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_GK.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P2.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P2.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P2.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P3.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P3.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P3.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' Only P4 gets the captain images here. All ten other markers are written with
                ' the normal set, so a previous captain anywhere on the display is cleared.
                LabelControl_P4.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P4.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P4.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                ' P5 comes right after the captain. No marker is written twice within a branch, so
                ' the order of the writes does not change the final images.
                LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' A move from index 4 to 3 depends on the P5 reset just above; a move from 6 to 3
                ' depends on the P7 reset in this group.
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

                ' The P10 and P11 lines here clear a captain left by index 9 or 10 when the choice
                ' moves to P4.
                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
            ' Entry 4 maps to P5, following the index plus one rule.
            Case 4
                ' Index 4 is the last entry whose captain sits in the first source group, so GK to
                ' P4 are all written with the normal pair here.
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
                ' P5 carries the captain icon in its normal, hover and pressed states.
                LabelControl_P5.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                ' In Case 4 the whole second group, P6 to P9, gets the normal pair, so a captain
                ' earlier set by index 5 to 8 is removed.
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

                ' Trace from index 10 to 4: these P11 writes are the ones that remove the earlier
                ' captain icon.
                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
            ' Entry 5 maps to P6.
            Case 5
                ' With index 5 the whole first group, GK to P5, is written with normal images
                ' before P6 takes the captain pair below.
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

                ' P6 takes the captain images. The markers before and after it are reset to
                ' the normal set.
                LabelControl_P6.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                ' P7 to P9 come after the captain and get the same reset as the markers before it.
                LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' A captain left on P10 by index 9 is cleared by these writes when the choice
                ' moves to P6.
                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
            ' Entry 6 maps to P7.
            Case 6
                ' For GK through P5, Case 6 writes exactly what Case 5 writes.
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

                ' P6 is set back to normal just before the captain lines; a move from index 5 to 6
                ' depends on this write.
                LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' Only P7 gets the captain images in this branch.
                LabelControl_P7.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                ' P8, directly after the captain, is reset here for a move from index 7 to 6.
                LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' The closing reset of P10 and P11 matches the one that ends Case 0 through Case
                ' 8.
                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
            ' Entry 7 maps to P8.
            Case 7
                ' Trace from index 2 to 7: the P3 lines in this group remove the earlier icon, and
                ' the P8 lines below add the new one.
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
                ' P7 is reset immediately before the captain, for a move from index 6 to 7.
                LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' P8 takes the captain images; every other marker in this branch is reset to
                ' the normal icon.
                LabelControl_P8.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                ' P9, right after the captain, is reset for a move from index 8 to 7.
                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
            ' Entry 8 maps to P9.
            Case 8
                ' In Case 8 every marker from GK to P8 gets the normal pair before P9 takes the
                ' captain images.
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
                ' P8 is reset right before the captain lines; a move from index 7 to 8 relies on
                ' this write.
                LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' P9 carries the captain icon for all three states.
                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap

                ' P10 and P11 follow P9 in the same group split used by every branch, and both are
                ' reset to normal.
                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
            ' Entry 9 maps to P10.
            Case 9
                ' Case 9 writes the first nine of the eleven markers with normal images before
                ' reaching the captain.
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
                ' P9 is reset just before P10 takes the captain images; a move from index 8 to 9
                ' relies on it.
                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                ' P10 takes the captain images. P11 below is still reset, since it may have
                ' been the captain before.
                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
                ' P11 is the only marker after the captain in this branch. A move from index 10 to
                ' 9 depends on these three writes.
                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
            ' Entry 10 maps to P11, the highest index with its own marker. Any larger index
            ' falls to the Case Else branch.
            Case 10
                ' If the list holds fewer than eleven entries, the user cannot pick index 10 from
                ' it, and this branch is not reached that way.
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

                ' P10 is reset right before the captain lines; a move from index 9 to 10 relies on
                ' it.
                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' P11 is the last marker written, and the only one here with the captain
                ' images.
                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0_Cap
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel_cap
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel_cap
            ' Any index outside 0 to 10 lands here, including -1 for no selection. Every
            ' marker gets the normal icon, so no captain is shown and the icon from the
            ' previous selection is cleared.
            Case Else
                ' This branch is also reached if the list holds more than eleven entries. An index
                ' of 11 or above shows no captain, because no marker is mapped to it.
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
                ' Case Else writes the first group exactly as Case 6 through Case 10 do, because
                ' none of them puts the captain there.
                LabelControl_P5.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P5.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P5.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P6.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P6.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P6.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P7.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P7.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P7.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' Whatever index held the captain before, its marker is among the eleven written
                ' in this branch, so none keeps the captain icon.
                LabelControl_P8.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P8.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P8.Appearance.PressedImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P9.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P9.Appearance.PressedImage = My.Resources.Form_icon0_sel

                LabelControl_P10.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P10.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P10.Appearance.PressedImage = My.Resources.Form_icon0_sel
                ' These are the last writes of the handler, and nothing runs after End Select. The
                ' handler changes only marker images and does not store the captain choice.
                LabelControl_P11.Appearance.Image = My.Resources.Form_icon0
                LabelControl_P11.Appearance.HoverImage = My.Resources.Form_icon0_sel
                LabelControl_P11.Appearance.PressedImage = My.Resources.Form_icon0_sel
        End Select

    End Sub

End Class
