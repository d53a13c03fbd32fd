''' <summary>
''' The callnames tables shipped beside the program, one for each country the Options window offers.
''' </summary>
<Collection("Main window")>
Public Class CallnamesTests

    ''' <summary>
    ''' Each country of Options > Preferences, saved as Callnames_Country, is read at start-up by
    ''' Lire_Callnames_OF: its table is found at the path the program names (here beside the tests).
    ''' </summary>
    <Fact>
    Public Sub Every_country_the_Options_offer_has_its_callnames_table()
        For Each Field In GetType(Parametres_Generaux).GetFields().Where(Function(F) F.Name.StartsWith("Path_Callnames_") AndAlso F.Name.EndsWith("_cfg"))
            Field.SetValue(Nothing, CStr(Field.GetValue(Nothing)).Replace(Windows.Forms.Application.StartupPath, MainWindowFixture.Folder))
        Next
        Using Form As New Options()
            For Each Country As String In Form.ComboBox_Callnames.Items
                Parametres_Generaux.Main_Form.Lire_Callnames_OF(Country)
                Assert.Equal(1224, Parametres_Generaux.Main_Form.Table_Callnames_2014.Rows.Count)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' File > Open OF2 > PES 2013 reads the 2013 callnames for Callnames_Country. Arabic is a 2014-only
    ''' country with no 2013 table: the English one is read instead of an empty path.
    ''' </summary>
    <Fact>
    Public Sub A_2014_only_country_reads_the_English_2013_callnames()
        Parametres_2013.Path_Callnames_English_2013_cfg = MainWindowFixture.InFolder("cfg", "PES2013", "PES2013_English_Callnames.cfg")
        Parametres_2013.Lire_Callnames_OF_2013("Arabic")
        Assert.Equal(1224, Parametres_Generaux.Main_Form.Table_Callnames_2013.Rows.Count)
    End Sub

End Class
