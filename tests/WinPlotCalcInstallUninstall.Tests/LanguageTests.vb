Imports WinPlotCalc_InstallUninstall

''' <summary>
''' Inheriting InstallFormTest gives each test a fresh users folder that holds only alice and bob,
''' and closes the form afterwards.
''' </summary>
Public Class LanguageTests
    Inherits InstallFormTest

    <Fact>
    Public Sub ChoosingALanguageRelabelsTheWindowAndTheShownRows()
        WriteGms("alice", "CorelDRAW Graphics Suite 2020", PlotCalc)
        WriteGms("bob", "CorelDRAW Technical Suite X8", OtherSize)
        LoadForm()
        ' Bob has no CorelDRAW Graphics Suite 2020 folder, so this row is one the form hides. Its
        ' label is read before the language changes, to show later that relabelling skips it.
        Dim Hidden = Row("bob", "CorelDRAW Graphics Suite 2020")
        Dim HiddenUserLabel = Hidden.Controls(4).Text
        ' Setting SelectedItem raises SelectedIndexChanged. That handler invokes the Localization
        ' method named "DE" by reflection and then calls RefreshLang.
        Form.ComboBox1.SelectedItem = "DE"

        Assert.Equal("PlotCalc Installation / Deinstallation", Form.Text)
        Dim Lang = Localization.Lang
        ' Comparing two arrays checks all five texts in one assertion, each against the freshly
        ' loaded German dictionary.
        Assert.Equal({Lang("Label6"), Lang("Label7"), Lang("Label8"), Lang("Label9"), Lang("InstallForm.Button1.Text")},
                     {Form.Label6.Text, Form.Label7.Text, Form.Label8.Text, Form.Label9.Text, Form.Button1.Text})
        Dim Installed = Row("alice", "CorelDRAW Graphics Suite 2020")
        Assert.Equal(Lang("PanelPlus.New.User"), Installed.Controls(4).Text)
        Assert.Equal(Lang("PanelPlus.New.PlotCalcIsInstalled"), Installed.Controls(3).Text)
        Dim NeedReplace = Row("bob", "CorelDRAW Technical Suite X8")
        Assert.Equal(Lang("PanelPlus.New.ChangeVersionQuation"), NeedReplace.Controls(3).Text)
        Assert.Equal(Lang("PanelPlus.New.Change"), NeedReplace.Controls(6).Text)
        ' Filtering on Visible leaves one X7 row, because the form shows only one row per version
        ' that no user has.
        Dim NotFound = Form.PanelsForGraphicEditors.Single(Function(p) p.NameFolder = "CorelDRAW Graphics Suite X7" AndAlso p.Visible)
        Assert.Equal(Lang("PanelPlus.New.NotDetected"), NotFound.Controls(3).Text)
        Assert.Equal(HiddenUserLabel, Hidden.Controls(4).Text)
        ' The hidden label is unchanged and differs from the German user text, so RefreshLang did
        ' not touch hidden rows.
        Assert.NotEqual(Lang("PanelPlus.New.User"), HiddenUserLabel)
    End Sub

    <Fact>
    Public Sub EveryLanguageInTheDropDownLoadsTheSameKeysAsEnglish()
        LoadForm()
        ' English is loaded first, so its sorted keys are the reference for every language in the
        ' list.
        Localization.EN()
        Dim Keys = Localization.Lang.Keys.OrderBy(Function(k) k).ToList()
        Assert.Equal(18, Form.ComboBox1.Items.Count)
        Dim Notes As New List(Of String)
        ' A language sub whose count differs from Capacity shows a message box.
        Using Answerer As New MessageBoxAnswerer(DialogResult.OK)
            For Each Language In Form.ComboBox1.Items
                Form.ComboBox1.SelectedItem = Language
                ' Each language method must fill exactly the same set of keys as English.
                Assert.Equal(Keys, Localization.Lang.Keys.OrderBy(Function(k) k).ToList())
                ' Label9's text is gathered per language for the distinctness check below.
                Notes.Add(Form.Label9.Text)
            Next
            Assert.Equal(0, Answerer.Count)
        End Using
        ' Each language shows its own texts, not a copy of another language's.
        Assert.Equal(Notes.Count, Notes.Distinct().Count())
    End Sub
End Class
