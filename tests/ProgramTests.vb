''' <summary>
''' Checks the seven resource bitmaps and the startup window. The first test reads each image under
''' a German culture, then with the culture reset to Nothing, which stays set afterwards. The second
''' hooks handlers before calling Main: once the window shows, it counts image-holding picture boxes
''' in the window's first control and closes it, and the asserts then check that count and that
''' settings saving fired.
''' </summary>
Public Class ProgramTests

    <Fact>
    Public Sub EachImageLoadsAlsoUnderACultureWithoutItsOwnResources()
        For Each culture In {New Globalization.CultureInfo("de-DE"), Nothing}
            My.Resources.Culture = culture
            For Each image In {My.Resources.autor, My.Resources.discos_ssd, My.Resources.icono_inicio, My.Resources.icono_inicio1, My.Resources.info_icon1, My.Resources.palssd, My.Resources.salida_icon}
                Assert.IsType(Of Bitmap)(image)
            Next
        Next
    End Sub

    <Fact>
    Public Sub StartsShowsTheSevenImagesAndSavesSettingsWhenTheWindowCloses()
        Dim saved As Boolean, shown As Integer
        AddHandler My.Settings.SettingsSaving, Sub() saved = True
        Dim window = My.Forms.Form1
        AddHandler window.Shown, Sub()
                                     shown = window.Controls(0).Controls.OfType(Of PictureBox)().Count(Function(box) box.Image IsNot Nothing)
                                     window.Close()
                                 End Sub
        My.MyApplication.Main({})
        Assert.Equal(7, shown)
        Assert.True(saved)
    End Sub
End Class
