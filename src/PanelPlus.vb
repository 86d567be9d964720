' Builds one panel per editor and per user, copying the position, size and font of each child from
' template controls on InstallForm. The constructor looks in that user's editor folder for
' PlotCalc.gms and sets the status text, check state, button visibility and PlotCalcGMSIsInstalled
' to match. It then recursively constructs the panel for the next user index and adds it to
' InstallForm.PanelsForGraphicEditors. The children are added in a fixed order, and CheckBox2 and
' Button2 reach them by index.
Imports System.IO

Public Class PanelPlus
    Inherits Panel
    Public TypeGraphicEditor As TypeGraphicEditorEnum
    Public NameFolder As String
    Public UserFolder As String
    ''' <summary>
    ''' If the editor folder is missing, no branch of New assigns this, so it keeps the default
    ''' value 0.
    ''' </summary>
    Public PlotCalcGMSIsInstalled As InstalledEnum
    Public GraphicEditorIsInstalled As Boolean
    Public Version As String
    Public ViewCorelName As String

    Public Enum TypeGraphicEditorEnum
        CorelDRAW = 1
        CorelDESIGNER = 2
    End Enum
    ''' <summary>
    ''' NeedReplace marks a PlotCalc.gms whose byte length differs from the embedded resource.
    ''' </summary>
    Public Enum InstalledEnum
        NotInstalled = -1
        Installed = 1
        NeedReplace = 2
    End Enum

    ''' <summary>
    ''' userIndex selects the entry in InstallForm.UsersFolders and UsersNames. FindOne is ByRef and
    ''' passed down the recursion, so a folder found for any later user also makes it True in the
    ''' earlier calls.
    ''' </summary>
    Public Sub New(TypeGraphicEditor As TypeGraphicEditorEnum, ViewCorelName As String, NameFolder As String, Image As Image, DisebledImage As Image, Version As String, Optional ByVal userIndex As Integer = 0, Optional ByRef FindOne As Boolean = False)
        'Для дальнейшего создания новой панели
        Me.Version = Version
        Me.TypeGraphicEditor = TypeGraphicEditor
        Me.NameFolder = NameFolder
        UserFolder = InstallForm.UsersFolders(userIndex)
        Size = InstallForm.EtalonPanel.Size
        BorderStyle = InstallForm.EtalonPanel.BorderStyle
        Anchor = InstallForm.EtalonPanel.Anchor
        Me.ViewCorelName = ViewCorelName
        ' Children are added in this order: 0 check box, 1 picture, 2 editor name, 3 status, 4
        ' user caption, 5 user name, 6 replace button; CheckBox2 and Button2 rely on these
        ' indexes.
        Dim newCheckBox As New CheckBox2
        newCheckBox.Location = InstallForm.CheckBox1.Location
        newCheckBox.Size = InstallForm.CheckBox1.Size
        Controls.Add(newCheckBox)
        Dim newPictureBox As New PictureBox
        newPictureBox.Location = InstallForm.PictureBox1.Location
        newPictureBox.Size = InstallForm.PictureBox1.Size
        Controls.Add(newPictureBox)
        Dim newLabel1 As New Label
        With InstallForm.Label2
            newLabel1.Location = .Location
            newLabel1.Font = .Font
            newLabel1.Size = .Size
            newLabel1.Text = ViewCorelName
        End With
        Controls.Add(newLabel1)
        Dim newLabel2 As New Label
        With InstallForm.Label3
            newLabel2.Location = .Location
            newLabel2.Font = .Font
            newLabel2.Size = .Size
            newLabel2.Text = Lang("PanelPlus.New.NotDetected")
        End With
        Controls.Add(newLabel2)
        Dim newLabel3 As New Label
        With InstallForm.Label4
            newLabel3.Location = .Location
            newLabel3.Font = .Font
            newLabel3.Size = .Size
            newLabel3.Text = Lang("PanelPlus.New.User")
        End With
        Controls.Add(newLabel3)
        Dim newLabel4 As New Label
        With InstallForm.Label5
            newLabel4.Location = .Location
            newLabel4.Font = .Font
            newLabel4.Size = .Size
            newLabel4.Text = InstallForm.UsersNames(userIndex)
        End With
        Controls.Add(newLabel4)
        Dim newButton As New Button2
        With InstallForm.Button5
            newButton.Location = .Location
            newButton.Size = .Size
            newButton.Font = .Font
            newButton.Text = Lang("PanelPlus.New.Change")
            newButton.FlatStyle = .FlatStyle
            newButton.ForeColor = .ForeColor
            newButton.BackColor = .BackColor
            newButton.FlatAppearance.BorderSize = .FlatAppearance.BorderSize
        End With
        Controls.Add(newButton)
        If Directory.Exists(InstallForm.UsersFolders(userIndex) & "\AppData\Roaming\Corel\" & NameFolder) Then 'Есть папка CoreDRAW(делаем видимой)
            newPictureBox.Image = Image
            FindOne = True
            InstallForm.OneIsFind = True
            newLabel2.Text = ""
            ' This is the starting status, changed below only when PlotCalc.gms exists.
            PlotCalcGMSIsInstalled = InstalledEnum.NotInstalled
            If File.Exists(InstallForm.UsersFolders(userIndex) & "\AppData\Roaming\Corel\" & NameFolder & "\Draw\GMS\PlotCalc.gms") Then 'есть файл PlotCalc.gms
                ' Only lengths are compared, so a different file of the same size counts as
                ' installed.
                If EquivalentSize(InstallForm.UsersFolders(userIndex) & "\AppData\Roaming\Corel\" & NameFolder & "\Draw\GMS\PlotCalc.gms") Then  'Одинаковые файлы
                    newLabel2.Text = Lang("PanelPlus.New.PlotCalcIsInstalled")
                    PlotCalcGMSIsInstalled = InstalledEnum.Installed
                    newButton.Visible = False
                    ' Setting the state raises CheckedChanged, which CheckBox2 acts on only when
                    ' InstallForm.IsInitialized is True.
                    newCheckBox.CheckState = CheckState.Checked
                Else
                    newLabel2.Text = Lang("PanelPlus.New.ChangeVersionQuation")
                    PlotCalcGMSIsInstalled = InstalledEnum.NeedReplace
                    ' Indeterminate, with the replace button left visible, shows a file that is
                    ' present but of a different size.
                    newCheckBox.CheckState = CheckState.Indeterminate
                End If
            Else
                newButton.Visible = False
            End If
        Else
            ' Without the editor folder, the panel is disabled, shows the disabled image, hides
            ' the user labels and button, and is hidden itself.
            Enabled = False
            newPictureBox.Image = DisebledImage
            newButton.Visible = False
            newLabel3.Visible = False
            newLabel4.Visible = False
            Visible = False
        End If

        ' Each Add runs after the deeper constructor returns. With three users, the list therefore
        ' receives the panel for index 2 before the panel for index 1.
        If userIndex + 1 < InstallForm.UsersNames.Count Then
            InstallForm.PanelsForGraphicEditors.Add(New PanelPlus(TypeGraphicEditor, ViewCorelName, NameFolder, Image, DisebledImage, Version, userIndex + 1, FindOne))
        End If

        ' If no user has the folder, the first user's panel is made visible (still disabled), so
        ' the editor is listed once. For example, with three users and none found, only panel 0
        ' shows; if user 2 has the folder, FindOne comes back True and panel 0 stays hidden.
        If userIndex = 0 And FindOne = False Then
            Visible = True
        End If

    End Sub
    Private Function EquivalentSize(ByVal file As String) As Boolean
        ' FileLen returns a Long and Length an Integer; they are compared as numbers.
        If FileLen(file) = My.Resources.PlotCalc.Length Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
