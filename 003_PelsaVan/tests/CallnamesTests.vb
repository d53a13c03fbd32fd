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

End Class
