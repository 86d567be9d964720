Imports System.IO
Imports WinPlotCalc_InstallUninstall

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Builds a users folder with the users alice and bob beside the run's profile folder (HOME, set in
''' test.runsettings), and loads InstallForm's default instance on it as the program does.
''' </summary>
Public MustInherit Class InstallFormTest
    Implements IDisposable
    Protected ReadOnly UsersFolder As String = Path.GetDirectoryName(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile))
    Protected Form As InstallForm
    Protected ReadOnly PlotCalc As Byte() = WinPlotCalc_InstallUninstall.My.Resources.PlotCalc
    Protected ReadOnly OtherSize As Byte() = New Byte(PlotCalc.Length) {}

    Protected Sub New()
        If Directory.Exists(UsersFolder) Then Directory.Delete(UsersFolder, True)
        Directory.CreateDirectory(UsersFolder & "/alice")
        Directory.CreateDirectory(UsersFolder & "/bob")
    End Sub

    ''' <summary>Writes a user's PlotCalc.gms for an editor folder and returns its GMS folder.</summary>
    Protected Function WriteGms(User As String, EditorFolder As String, Bytes As Byte()) As String
        Dim Gms = Directory.CreateDirectory(UsersFolder & "/" & User & "/AppData/Roaming/Corel/" & EditorFolder & "/Draw/GMS").FullName
        File.WriteAllBytes(Gms & "/PlotCalc.gms", Bytes)
        Return Gms
    End Function

    Protected Sub LoadForm()
        Form = WinPlotCalc_InstallUninstall.My.MyProject.Forms.InstallForm
        Form.Show()
    End Sub

    Protected Function Row(User As String, EditorFolder As String) As PanelPlus
        Return Form.PanelsForGraphicEditors.Single(Function(p) p.NameFolder = EditorFolder AndAlso Path.GetFileName(p.UserFolder) = User)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing Then Form.Close()
    End Sub
End Class

''' <summary>
''' Answers every message box shown while it lives with one result, and counts them.
''' </summary>
Public Class MessageBoxAnswerer
    Implements IDisposable
    Public Count As Integer
    Private ReadOnly Answer As DialogResult
    Private WithEvents Poll As New Timer With {.Interval = 50}

    Public Sub New(Answer As DialogResult)
        Me.Answer = Answer
        Poll.Start()
    End Sub

    Private Sub Poll_Tick(sender As Object, e As EventArgs) Handles Poll.Tick
        For Each Box As Form In Application.OpenForms
            If Box.GetType().Name = "MessageBoxForm" Then
                Count += 1
                Box.DialogResult = Answer
                Exit For
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Poll.Dispose()
    End Sub
End Class
