Option Strict On
Option Explicit On

Imports System.Drawing

Namespace My.Resources

    ''' <summary>
    ''' The program's images. The art is not part of the sources: each image is a blank
    ''' placeholder, made when it is first read.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private ReadOnly Images As New Dictionary(Of String, Bitmap)

        Private Function Image(ByVal Name As String) As Bitmap
            Dim Img As Bitmap = Nothing
            If Not Images.TryGetValue(Name, Img) Then
                Img = New Bitmap(16, 16)
                Images(Name) = Img
            End If
            Return Img
        End Function

        Friend ReadOnly Property _stop() As Bitmap
            Get
                Return Image("_stop")
            End Get
        End Property

        Friend ReadOnly Property A() As Bitmap
            Get
                Return Image("A")
            End Get
        End Property

        Friend ReadOnly Property Add_Boots() As Bitmap
            Get
                Return Image("Add_Boots")
            End Get
        End Property

        Friend ReadOnly Property Add_Teams() As Bitmap
            Get
                Return Image("Add_Teams")
            End Get
        End Property

        Friend ReadOnly Property ATT() As Bitmap
            Get
                Return Image("ATT")
            End Get
        End Property

        Friend ReadOnly Property Balls_2() As Bitmap
            Get
                Return Image("Balls_2")
            End Get
        End Property

        Friend ReadOnly Property Calculator_gray() As Bitmap
            Get
                Return Image("Calculator_gray")
            End Get
        End Property

        Friend ReadOnly Property casesensitive() As Bitmap
            Get
                Return Image("casesensitive")
            End Get
        End Property

        Friend ReadOnly Property Chants_48() As Bitmap
            Get
                Return Image("Chants_48")
            End Get
        End Property

        Friend ReadOnly Property checksum() As Bitmap
            Get
                Return Image("checksum")
            End Get
        End Property

        Friend ReadOnly Property compress16x16() As Bitmap
            Get
                Return Image("compress16x16")
            End Get
        End Property

        Friend ReadOnly Property configuration() As Bitmap
            Get
                Return Image("configuration")
            End Get
        End Property

        Friend ReadOnly Property Countries() As Bitmap
            Get
                Return Image("Countries")
            End Get
        End Property

        Friend ReadOnly Property Database_16() As Bitmap
            Get
                Return Image("Database_16")
            End Get
        End Property

        Friend ReadOnly Property Database_Open_Preset() As Bitmap
            Get
                Return Image("Database_Open_Preset")
            End Get
        End Property

        Friend ReadOnly Property Database_Open_Select_16() As Bitmap
            Get
                Return Image("Database_Open_Select_16")
            End Get
        End Property

        Friend ReadOnly Property Database_Save_16() As Bitmap
            Get
                Return Image("Database_Save_16")
            End Get
        End Property

        Friend ReadOnly Property decompress16x16() As Bitmap
            Get
                Return Image("decompress16x16")
            End Get
        End Property

        Friend ReadOnly Property Decrypt_16() As Bitmap
            Get
                Return Image("Decrypt_16")
            End Get
        End Property

        Friend ReadOnly Property DEF() As Bitmap
            Get
                Return Image("DEF")
            End Get
        End Property

        Friend ReadOnly Property Default_Boots() As Bitmap
            Get
                Return Image("Default_Boots")
            End Get
        End Property

        Friend ReadOnly Property delete2() As Bitmap
            Get
                Return Image("delete2")
            End Get
        End Property

        Friend ReadOnly Property Document_excel_csv_16() As Bitmap
            Get
                Return Image("Document_excel_csv_16")
            End Get
        End Property

        Friend ReadOnly Property Document_text_16() As Bitmap
            Get
                Return Image("Document_text_16")
            End Get
        End Property

        Friend ReadOnly Property DVD() As Bitmap
            Get
                Return Image("DVD")
            End Get
        End Property

        Friend ReadOnly Property eject() As Bitmap
            Get
                Return Image("eject")
            End Get
        End Property

        Friend ReadOnly Property eject_hot() As Bitmap
            Get
                Return Image("eject_hot")
            End Get
        End Property

        Friend ReadOnly Property eject_pressed() As Bitmap
            Get
                Return Image("eject_pressed")
            End Get
        End Property

        Friend ReadOnly Property Encrypt_16() As Bitmap
            Get
                Return Image("Encrypt_16")
            End Get
        End Property

        Friend ReadOnly Property English() As Bitmap
            Get
                Return Image("English")
            End Get
        End Property

        Friend ReadOnly Property EPL() As Bitmap
            Get
                Return Image("EPL")
            End Get
        End Property

        Friend ReadOnly Property eraser() As Bitmap
            Get
                Return Image("eraser")
            End Get
        End Property

        Friend ReadOnly Property evo_web07() As Bitmap
            Get
                Return Image("evo_web07")
            End Get
        End Property

        Friend ReadOnly Property exit2() As Bitmap
            Get
                Return Image("exit2")
            End Get
        End Property

        Friend ReadOnly Property Exit_16() As Bitmap
            Get
                Return Image("Exit_16")
            End Get
        End Property

        Friend ReadOnly Property Export() As Bitmap
            Get
                Return Image("Export")
            End Get
        End Property

        Friend ReadOnly Property Export16x16() As Bitmap
            Get
                Return Image("Export16x16")
            End Get
        End Property

        Friend ReadOnly Property ExportCSV() As Bitmap
            Get
                Return Image("ExportCSV")
            End Get
        End Property

        Friend ReadOnly Property facebook() As Bitmap
            Get
                Return Image("facebook")
            End Get
        End Property

        Friend ReadOnly Property FIFA14_48() As Bitmap
            Get
                Return Image("FIFA14_48")
            End Get
        End Property

        Friend ReadOnly Property Find_16() As Bitmap
            Get
                Return Image("Find_16")
            End Get
        End Property

        Friend ReadOnly Property Find_24() As Bitmap
            Get
                Return Image("Find_24")
            End Get
        End Property

        Friend ReadOnly Property flag128() As Bitmap
            Get
                Return Image("flag128")
            End Get
        End Property

        Friend ReadOnly Property flag64() As Bitmap
            Get
                Return Image("flag64")
            End Get
        End Property

        Friend ReadOnly Property Folder_Open_16() As Bitmap
            Get
                Return Image("Folder_Open_16")
            End Get
        End Property

        Friend ReadOnly Property Folder_Preset_16() As Bitmap
            Get
                Return Image("Folder_Preset_16")
            End Get
        End Property

        Friend ReadOnly Property Form_icon0() As Bitmap
            Get
                Return Image("Form_icon0")
            End Get
        End Property

        Friend ReadOnly Property Form_icon0_Cap() As Bitmap
            Get
                Return Image("Form_icon0_Cap")
            End Get
        End Property

        Friend ReadOnly Property Form_icon0_sel() As Bitmap
            Get
                Return Image("Form_icon0_sel")
            End Get
        End Property

        Friend ReadOnly Property Form_icon0_sel_cap() As Bitmap
            Get
                Return Image("Form_icon0_sel_cap")
            End Get
        End Property

        Friend ReadOnly Property Form_icon1() As Bitmap
            Get
                Return Image("Form_icon1")
            End Get
        End Property

        Friend ReadOnly Property Form_icon10() As Bitmap
            Get
                Return Image("Form_icon10")
            End Get
        End Property

        Friend ReadOnly Property Form_icon11() As Bitmap
            Get
                Return Image("Form_icon11")
            End Get
        End Property

        Friend ReadOnly Property Form_icon12() As Bitmap
            Get
                Return Image("Form_icon12")
            End Get
        End Property

        Friend ReadOnly Property Form_icon13() As Bitmap
            Get
                Return Image("Form_icon13")
            End Get
        End Property

        Friend ReadOnly Property Form_icon14() As Bitmap
            Get
                Return Image("Form_icon14")
            End Get
        End Property

        Friend ReadOnly Property Form_icon15() As Bitmap
            Get
                Return Image("Form_icon15")
            End Get
        End Property

        Friend ReadOnly Property Form_icon16() As Bitmap
            Get
                Return Image("Form_icon16")
            End Get
        End Property

        Friend ReadOnly Property Form_icon2() As Bitmap
            Get
                Return Image("Form_icon2")
            End Get
        End Property

        Friend ReadOnly Property Form_icon3() As Bitmap
            Get
                Return Image("Form_icon3")
            End Get
        End Property

        Friend ReadOnly Property Form_icon4() As Bitmap
            Get
                Return Image("Form_icon4")
            End Get
        End Property

        Friend ReadOnly Property Form_icon5() As Bitmap
            Get
                Return Image("Form_icon5")
            End Get
        End Property

        Friend ReadOnly Property Form_icon6() As Bitmap
            Get
                Return Image("Form_icon6")
            End Get
        End Property

        Friend ReadOnly Property Form_icon7() As Bitmap
            Get
                Return Image("Form_icon7")
            End Get
        End Property

        Friend ReadOnly Property Form_icon8() As Bitmap
            Get
                Return Image("Form_icon8")
            End Get
        End Property

        Friend ReadOnly Property Form_icon9() As Bitmap
            Get
                Return Image("Form_icon9")
            End Get
        End Property

        Friend ReadOnly Property forums() As Bitmap
            Get
                Return Image("forums")
            End Get
        End Property

        Friend ReadOnly Property French() As Bitmap
            Get
                Return Image("French")
            End Get
        End Property

        Friend ReadOnly Property German() As Bitmap
            Get
                Return Image("German")
            End Get
        End Property

        Friend ReadOnly Property GK() As Bitmap
            Get
                Return Image("GK")
            End Get
        End Property

        Friend ReadOnly Property Global_Editing_48() As Bitmap
            Get
                Return Image("Global_Editing_48")
            End Get
        End Property

        Friend ReadOnly Property Greek() As Bitmap
            Get
                Return Image("Greek")
            End Get
        End Property

        Friend ReadOnly Property Hex_Editor_16() As Bitmap
            Get
                Return Image("Hex_Editor_16")
            End Get
        End Property

        Friend ReadOnly Property Image_Editor_16() As Bitmap
            Get
                Return Image("Image_Editor_16")
            End Get
        End Property

        Friend ReadOnly Property IMG_Explorer_48bis() As Bitmap
            Get
                Return Image("IMG_Explorer_48bis")
            End Get
        End Property

        Friend ReadOnly Property Import() As Bitmap
            Get
                Return Image("Import")
            End Get
        End Property

        Friend ReadOnly Property Import16x16() As Bitmap
            Get
                Return Image("Import16x16")
            End Get
        End Property

        Friend ReadOnly Property Info() As Bitmap
            Get
                Return Image("Info")
            End Get
        End Property

        Friend ReadOnly Property Information_16() As Bitmap
            Get
                Return Image("Information_16")
            End Get
        End Property

        Friend ReadOnly Property Italian() As Bitmap
            Get
                Return Image("Italian")
            End Get
        End Property

        Friend ReadOnly Property Japanese() As Bitmap
            Get
                Return Image("Japanese")
            End Get
        End Property

        Friend ReadOnly Property joueurs() As Bitmap
            Get
                Return Image("joueurs")
            End Get
        End Property

        Friend ReadOnly Property kitFrance() As Bitmap
            Get
                Return Image("kitFrance")
            End Get
        End Property

        Friend ReadOnly Property Konami_48() As Bitmap
            Get
                Return Image("Konami_48")
            End Get
        End Property

        Friend ReadOnly Property ks13_16() As Bitmap
            Get
                Return Image("ks13_16")
            End Get
        End Property

        Friend ReadOnly Property ks13_48() As Bitmap
            Get
                Return Image("ks13_48")
            End Get
        End Property

        Friend ReadOnly Property Leagues() As Bitmap
            Get
                Return Image("Leagues")
            End Get
        End Property

        Friend ReadOnly Property Left_foot_OFF() As Bitmap
            Get
                Return Image("Left_foot_OFF")
            End Get
        End Property

        Friend ReadOnly Property Left_foot_ON() As Bitmap
            Get
                Return Image("Left_foot_ON")
            End Get
        End Property

        Friend ReadOnly Property Listen_16() As Bitmap
            Get
                Return Image("Listen_16")
            End Get
        End Property

        Friend ReadOnly Property lock_edit() As Bitmap
            Get
                Return Image("lock_edit")
            End Get
        End Property

        Friend ReadOnly Property lock_open() As Bitmap
            Get
                Return Image("lock_open")
            End Get
        End Property

        Friend ReadOnly Property mainback() As Bitmap
            Get
                Return Image("mainback")
            End Get
        End Property

        Friend ReadOnly Property Menu_Boots() As Bitmap
            Get
                Return Image("Menu_Boots")
            End Get
        End Property

        Friend ReadOnly Property Mexican() As Bitmap
            Get
                Return Image("Mexican")
            End Get
        End Property

        Friend ReadOnly Property MIL() As Bitmap
            Get
                Return Image("MIL")
            End Get
        End Property

        Friend ReadOnly Property ml_field_circle() As Bitmap
            Get
                Return Image("ml_field_circle")
            End Get
        End Property

        Friend ReadOnly Property musicstore() As Bitmap
            Get
                Return Image("musicstore")
            End Get
        End Property

        Friend ReadOnly Property No_Show_16() As Bitmap
            Get
                Return Image("No_Show_16")
            End Get
        End Property

        Friend ReadOnly Property NoBannersPreview() As Bitmap
            Get
                Return Image("NoBannersPreview")
            End Get
        End Property

        Friend ReadOnly Property NoStadiumPreview() As Bitmap
            Get
                Return Image("NoStadiumPreview")
            End Get
        End Property

        Friend ReadOnly Property Not_Find_16() As Bitmap
            Get
                Return Image("Not_Find_16")
            End Get
        End Property

        Friend ReadOnly Property Not_Find_24() As Bitmap
            Get
                Return Image("Not_Find_24")
            End Get
        End Property

        Friend ReadOnly Property OF2() As Bitmap
            Get
                Return Image("OF2")
            End Get
        End Property

        Friend ReadOnly Property OK() As Bitmap
            Get
                Return Image("OK")
            End Get
        End Property

        Friend ReadOnly Property open() As Bitmap
            Get
                Return Image("open")
            End Get
        End Property

        Friend ReadOnly Property Open_Image_16() As Bitmap
            Get
                Return Image("Open_Image_16")
            End Get
        End Property

        Friend ReadOnly Property page_copy() As Bitmap
            Get
                Return Image("page_copy")
            End Get
        End Property

        Friend ReadOnly Property page_paste() As Bitmap
            Get
                Return Image("page_paste")
            End Get
        End Property

        Friend ReadOnly Property pause() As Bitmap
            Get
                Return Image("pause")
            End Get
        End Property

        Friend ReadOnly Property pause_hot() As Bitmap
            Get
                Return Image("pause_hot")
            End Get
        End Property

        Friend ReadOnly Property pause_pressed() As Bitmap
            Get
                Return Image("pause_pressed")
            End Get
        End Property

        Friend ReadOnly Property Paypal_16() As Bitmap
            Get
                Return Image("Paypal_16")
            End Get
        End Property

        Friend ReadOnly Property Paypal_Donate() As Bitmap
            Get
                Return Image("Paypal_Donate")
            End Get
        End Property

        Friend ReadOnly Property PES2008_16() As Bitmap
            Get
                Return Image("PES2008_16")
            End Get
        End Property

        Friend ReadOnly Property PES2009_16() As Bitmap
            Get
                Return Image("PES2009_16")
            End Get
        End Property

        Friend ReadOnly Property PES2010_16() As Bitmap
            Get
                Return Image("PES2010_16")
            End Get
        End Property

        Friend ReadOnly Property pes2011() As Bitmap
            Get
                Return Image("pes2011")
            End Get
        End Property

        Friend ReadOnly Property PES2013_48() As Bitmap
            Get
                Return Image("PES2013_48")
            End Get
        End Property

        Friend ReadOnly Property PES2014_16() As Bitmap
            Get
                Return Image("PES2014_16")
            End Get
        End Property

        Friend ReadOnly Property PES2014_48() As Bitmap
            Get
                Return Image("PES2014_48")
            End Get
        End Property

        Friend ReadOnly Property PES_2011_16() As Bitmap
            Get
                Return Image("PES_2011_16")
            End Get
        End Property

        Friend ReadOnly Property PES_2012_16() As Bitmap
            Get
                Return Image("PES_2012_16")
            End Get
        End Property

        Friend ReadOnly Property PES_2013_16() As Bitmap
            Get
                Return Image("PES_2013_16")
            End Get
        End Property

        Friend ReadOnly Property play() As Bitmap
            Get
                Return Image("play")
            End Get
        End Property

        Friend ReadOnly Property play_hot() As Bitmap
            Get
                Return Image("play_hot")
            End Get
        End Property

        Friend ReadOnly Property play_pressed() As Bitmap
            Get
                Return Image("play_pressed")
            End Get
        End Property

        Friend ReadOnly Property Players() As Bitmap
            Get
                Return Image("Players")
            End Get
        End Property

        Friend ReadOnly Property plus() As Bitmap
            Get
                Return Image("plus")
            End Get
        End Property

        Friend ReadOnly Property Portuguese() As Bitmap
            Get
                Return Image("Portuguese")
            End Get
        End Property

        Friend ReadOnly Property Preset_Tactic_1() As Bitmap
            Get
                Return Image("Preset_Tactic_1")
            End Get
        End Property

        Friend ReadOnly Property Preset_Tactic_2() As Bitmap
            Get
                Return Image("Preset_Tactic_2")
            End Get
        End Property

        Friend ReadOnly Property Preset_Tactic_3() As Bitmap
            Get
                Return Image("Preset_Tactic_3")
            End Get
        End Property

        Friend ReadOnly Property Rate_A() As Bitmap
            Get
                Return Image("Rate_A")
            End Get
        End Property

        Friend ReadOnly Property Rate_B() As Bitmap
            Get
                Return Image("Rate_B")
            End Get
        End Property

        Friend ReadOnly Property Rate_C() As Bitmap
            Get
                Return Image("Rate_C")
            End Get
        End Property

        Friend ReadOnly Property Rate_D() As Bitmap
            Get
                Return Image("Rate_D")
            End Get
        End Property

        Friend ReadOnly Property Rate_E() As Bitmap
            Get
                Return Image("Rate_E")
            End Get
        End Property

        Friend ReadOnly Property Readme_16() As Bitmap
            Get
                Return Image("Readme_16")
            End Get
        End Property

        Friend ReadOnly Property Refresh() As Bitmap
            Get
                Return Image("Refresh")
            End Get
        End Property

        Friend ReadOnly Property Rep2() As Bitmap
            Get
                Return Image("Rep2")
            End Get
        End Property

        Friend ReadOnly Property Right_foot_OFF() As Bitmap
            Get
                Return Image("Right_foot_OFF")
            End Get
        End Property

        Friend ReadOnly Property Right_foot_ON() As Bitmap
            Get
                Return Image("Right_foot_ON")
            End Get
        End Property

        Friend ReadOnly Property Save2() As Bitmap
            Get
                Return Image("Save2")
            End Get
        End Property

        Friend ReadOnly Property Save_16() As Bitmap
            Get
                Return Image("Save_16")
            End Get
        End Property

        Friend ReadOnly Property Save_as_16() As Bitmap
            Get
                Return Image("Save_as_16")
            End Get
        End Property

        Friend ReadOnly Property Save_Files_16() As Bitmap
            Get
                Return Image("Save_Files_16")
            End Get
        End Property

        Friend ReadOnly Property Save_Image_16() As Bitmap
            Get
                Return Image("Save_Image_16")
            End Get
        End Property

        Friend ReadOnly Property searchcontains() As Bitmap
            Get
                Return Image("searchcontains")
            End Get
        End Property

        Friend ReadOnly Property searchexact() As Bitmap
            Get
                Return Image("searchexact")
            End Get
        End Property

        Friend ReadOnly Property searchstart() As Bitmap
            Get
                Return Image("searchstart")
            End Get
        End Property

        Friend ReadOnly Property Show() As Bitmap
            Get
                Return Image("Show")
            End Get
        End Property

        Friend ReadOnly Property Sound_Editor_16() As Bitmap
            Get
                Return Image("Sound_Editor_16")
            End Get
        End Property

        Friend ReadOnly Property Spanish() As Bitmap
            Get
                Return Image("Spanish")
            End Get
        End Property

        Friend ReadOnly Property Stadiums() As Bitmap
            Get
                Return Image("Stadiums")
            End Get
        End Property

        Friend ReadOnly Property stop_hot() As Bitmap
            Get
                Return Image("stop_hot")
            End Get
        End Property

        Friend ReadOnly Property stop_pressed() As Bitmap
            Get
                Return Image("stop_pressed")
            End Get
        End Property

        Friend ReadOnly Property tables() As Bitmap
            Get
                Return Image("tables")
            End Get
        End Property

        Friend ReadOnly Property Teams() As Bitmap
            Get
                Return Image("Teams")
            End Get
        End Property

        Friend ReadOnly Property toolbox() As Bitmap
            Get
                Return Image("toolbox")
            End Get
        End Property

        Friend ReadOnly Property Transfers_48() As Bitmap
            Get
                Return Image("Transfers_48")
            End Get
        End Property

        Friend ReadOnly Property TXT_2() As Bitmap
            Get
                Return Image("TXT_2")
            End Get
        End Property

        Friend ReadOnly Property Update_16() As Bitmap
            Get
                Return Image("Update_16")
            End Get
        End Property

        Friend ReadOnly Property Useful_Website() As Bitmap
            Get
                Return Image("Useful_Website")
            End Get
        End Property

        Friend ReadOnly Property Website_16() As Bitmap
            Get
                Return Image("Website_16")
            End Get
        End Property

        Friend ReadOnly Property WinZip() As Bitmap
            Get
                Return Image("WinZip")
            End Get
        End Property

        Friend ReadOnly Property ZIP() As Bitmap
            Get
                Return Image("ZIP")
            End Get
        End Property

    End Module
End Namespace
