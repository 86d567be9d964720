Imports System.IO

''' <summary>
''' The main window: one row per editor version and user, built from the EtalonPanel template.
''' </summary>
Public Class InstallForm
    ' CheckBox2 and Button2 act on disk and registry only once this is True.
    Public IsInitialized As Boolean
    ' Profile folders of the computer's users and their names, in the same order.
    Public UsersFolders As New List(Of String)
    Public UsersNames As New List(Of String)
    Public OneIsFind As Boolean
    Public PanelsForGraphicEditors As New List(Of PanelPlus)

    Private Sub InstallForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim SystemLang As String = Globalization.CultureInfo.CurrentUICulture.TwoLetterISOLanguageName.ToUpperInvariant()
        ComboBox1.SelectedItem = If(ComboBox1.Items.Contains(SystemLang), SystemLang, "EN")
        If Not LoadUserFolders() Then Return
        ' Editor type, shown name, settings folder and images; each is offered in every version.
        Dim Editors(,) As Object = {
            {PanelPlus.TypeGraphicEditorEnum.CorelDRAW, "CorelDRAW", "CorelDRAW Graphics Suite", My.Resources.CorelDRAW, My.Resources.CorelDRAWDisabled},
            {PanelPlus.TypeGraphicEditorEnum.CorelDESIGNER, "CorelDESIGNER", "CorelDRAW Technical Suite", My.Resources.CorelDESIGNER, My.Resources.CorelDESIGNERDisabled}}
        Dim Versions() As String = {"X7", "X8", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024"}
        For i = 0 To Editors.GetUpperBound(0)
            For v = 0 To Versions.Length - 1
                PanelsForGraphicEditors.Add(New PanelPlus(Editors(i, 0), Editors(i, 1) & " " & Versions(v), Editors(i, 2) & " " & Versions(v), Editors(i, 3), Editors(i, 4), (17 + v) & ".0"))
            Next
        Next
        FlowLayoutPanel1.Controls.AddRange(PanelsForGraphicEditors.ToArray())
        IsInitialized = True
        RefreshLang()
    End Sub

    ''' <summary>
    ''' Takes every folder beside the current user's profile folder as a user's profile folder.
    ''' Returns False, and closes the window, when that list can't be read.
    ''' </summary>
    Public Function LoadUserFolders() As Boolean
        Try
            For Each Folder In Directory.GetDirectories(Path.GetDirectoryName(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)))
                UsersFolders.Add(Folder)
                UsersNames.Add(Path.GetFileName(Folder))
            Next
            Return True
        Catch ex As Exception
            MsgBox(Lang("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert"), MsgBoxStyle.Critical, "PlotCalc")
            Close()
            Return False
        End Try
    End Function

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        GetType(Localization).GetMethod(ComboBox1.SelectedItem).Invoke(Nothing, Nothing)
        RefreshLang()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
