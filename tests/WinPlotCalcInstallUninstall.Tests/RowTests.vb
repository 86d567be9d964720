Imports System.IO
Imports Microsoft.Win32
Imports WinPlotCalc_InstallUninstall

''' <summary>
''' Each test ticks, unticks or replaces one user's row and checks the disk, the registry and the
''' row's status text.
''' </summary>
Public Class RowTests
    Inherits InstallFormTest

    <Fact>
    Public Sub TickingAFoundRowInstallsPlotCalc()
        ' Only the editor folder exists here. Ticking must create Draw/GMS itself before writing
        ' PlotCalc.gms.
        Dim EditorFolder = Directory.CreateDirectory(UsersFolder & "/alice/AppData/Roaming/Corel/CorelDRAW Graphics Suite 2021").FullName
        LoadForm()
        Dim Installing = Row("alice", "CorelDRAW Graphics Suite 2021")
        ' Setting Checked raises the checkbox's handler, which acts on disk because IsInitialized
        ' is already True after loading.
        CType(Installing.Controls(0), CheckBox).Checked = True

        Assert.Equal(PlotCalc, File.ReadAllBytes(EditorFolder & "/Draw/GMS/PlotCalc.gms"))
        ' Version 2021 sits at index 6 in the form's Versions list, so 17 + 6 gives the "23.0"
        ' key.
        Dim Key = "HKEY_CURRENT_USER\Software\Corel\CorelDRAW\23.0\Draw\Application Preferences\VBA"
        Assert.Equal("0", Registry.GetValue(Key, "DelayLoadVBA", Nothing))
        Assert.Equal("1", Registry.GetValue(Key, "TrustTemplate", Nothing))
        Assert.Equal(Localization.Lang("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled"), Installing.Controls(3).Text)
    End Sub

    <Fact>
    Public Sub UntickingRemovesPlotCalcAndAsksAboutUserDataOnlyWhenItIsThere()
        ' Alice has a matching PlotCalc.gms plus a user data file and an icons folder. Bob has
        ' only a file of another size.
        Dim AliceGms = WriteGms("alice", "CorelDRAW Graphics Suite 2020", PlotCalc)
        File.WriteAllText(AliceGms & "/plotcalc_userdata.bin", "settings")
        Directory.CreateDirectory(AliceGms & "/icons")
        Dim BobGms = WriteGms("bob", "CorelDRAW Technical Suite X8", OtherSize)
        LoadForm()
        Dim Bob = Row("bob", "CorelDRAW Technical Suite X8")
        Using Answerer As New MessageBoxAnswerer(DialogResult.Yes)
            CType(Row("alice", "CorelDRAW Graphics Suite 2020").Controls(0), CheckBox).Checked = False
            CType(Bob.Controls(0), CheckBox).Checked = False
            ' One box appears, for alice, since only her folder holds user data. Answering Yes
            ' lets her data go too.
            Assert.Equal(1, Answerer.Count)
        End Using

        Assert.Empty(Directory.GetFileSystemEntries(AliceGms))
        Assert.Empty(Directory.GetFileSystemEntries(BobGms))
        ' Controls(6) is the replace button, and it is hidden once PlotCalc is removed.
        Assert.False(Bob.Controls(6).Visible)
        Assert.Equal(Localization.Lang("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted"), Bob.Controls(3).Text)
    End Sub

    <Fact>
    Public Sub ReplaceWritesPlotCalcOverAFileOfAnotherSize()
        Dim BobGms = WriteGms("bob", "CorelDRAW Technical Suite X8", OtherSize)
        LoadForm()
        Dim Replacing = Row("bob", "CorelDRAW Technical Suite X8")
        CType(Replacing.Controls(6), Button).PerformClick()

        Assert.Equal(PlotCalc, File.ReadAllBytes(BobGms & "/PlotCalc.gms"))
        ' The row's Indeterminate state for a mismatched file turns into Checked after replacing.
        Assert.Equal(CheckState.Checked, CType(Replacing.Controls(0), CheckBox).CheckState)
        Assert.False(Replacing.Controls(6).Visible)
        Assert.Equal(Localization.Lang("Button2.button2_Click.PlotCalcIsChangedSuccess"), Replacing.Controls(3).Text)
        Assert.True(Form.IsInitialized)
    End Sub
End Class
