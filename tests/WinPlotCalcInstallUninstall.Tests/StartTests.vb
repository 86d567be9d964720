Imports System.IO
Imports WinPlotCalc_InstallUninstall

''' <summary>
''' Tests that cover how the form loads its rows from the users' folders, and how it fails when no
''' users list can be read.
''' </summary>
Public Class StartTests
    Inherits InstallFormTest

    <Fact>
    Public Sub LoadShowsARowPerEditorVersionWithTheFoundUsersRowsEnabled()
        WriteGms("alice", "CorelDRAW Graphics Suite 2020", PlotCalc)
        WriteGms("bob", "CorelDRAW Technical Suite X8", OtherSize)
        LoadForm()

        Assert.True(Form.IsInitialized)
        Assert.False(Form.EtalonPanel.Visible)
        ' Two editors times ten versions times two users gives 40 rows.
        Assert.Equal(40, Form.FlowLayoutPanel1.Controls.Count)
        Dim Installed = Row("alice", "CorelDRAW Graphics Suite 2020")
        Assert.True(Installed.Visible And Installed.Enabled)
        Assert.Equal(CheckState.Checked, CType(Installed.Controls(0), CheckBox).CheckState)
        Assert.False(Installed.Controls(6).Visible)
        Assert.False(Row("bob", "CorelDRAW Graphics Suite 2020").Visible)
        Dim NeedReplace = Row("bob", "CorelDRAW Technical Suite X8")
        Assert.True(NeedReplace.Visible And NeedReplace.Enabled)
        ' OtherSize is declared New Byte(PlotCalc.Length), which in VB holds one byte more than
        ' PlotCalc. That size mismatch yields Indeterminate and shows the replace button.
        Assert.Equal(CheckState.Indeterminate, CType(NeedReplace.Controls(0), CheckBox).CheckState)
        Assert.True(NeedReplace.Controls(6).Visible)
        Dim NotFound = Form.PanelsForGraphicEditors.Single(Function(p) p.NameFolder = "CorelDRAW Graphics Suite X7" AndAlso p.Visible)
        ' No one has X7, so the single row shown belongs to the first user folder and stays
        ' disabled.
        Assert.Equal(Form.UsersFolders(0), NotFound.UserFolder)
        Assert.False(NotFound.Enabled)
        Assert.Equal(Localization.Lang("PanelPlus.New.NotDetected"), NotFound.Controls(3).Text)
    End Sub

    <Fact>
    Public Sub WithoutAUsersListLoadWarnsAndClosesTheWindow()
        ' Without the users folder, Directory.GetDirectories throws in LoadUserFolders.
        Directory.Delete(UsersFolder, True)
        Using Answerer As New MessageBoxAnswerer(DialogResult.OK)
            LoadForm()
            Assert.Equal(1, Answerer.Count)
        End Using
        ' Load returns before building rows, and Close disposes the form.
        Assert.Empty(Form.PanelsForGraphicEditors)
        Assert.True(Form.IsDisposed)
    End Sub
End Class
