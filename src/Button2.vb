' Handles the replace button on a PanelPlus. The button is shown only when the installed
' PlotCalc.gms differs in size from the embedded resource. A click overwrites that file with the
' resource, marks the panel Installed and ticks its check box.
Imports System.IO

Public Class Button2
    Inherits Button

    Private Sub button2_Click(sender As Object, e As EventArgs) Handles Me.Click 'Нажатие на кнопку
        Dim Panel As PanelPlus = Parent
        ' Controls(6) is this button itself.
        Panel.Controls(6).Visible = False
        Try
            File.WriteAllBytes(Panel.UserFolder & "\AppData\Roaming\Corel\" & Panel.NameFolder & "\Draw\GMS\PlotCalc.gms", My.Resources.PlotCalc)
            Panel.Controls(3).Text = Lang("Button2.button2_Click.PlotCalcIsChangedSuccess")
            Panel.PlotCalcGMSIsInstalled = PanelPlus.InstalledEnum.Installed
            Dim CheckBox As CheckBox2 = Panel.Controls(0)
            ' Clearing IsInitialized makes CheckBox2's handler ignore this programmatic tick.
            InstallForm.IsInitialized = False
            CheckBox.CheckState = CheckState.Checked
            InstallForm.IsInitialized = True
        Catch ex As Exception
            MsgBox(Lang("Button2.button2_Click.MsgBox.NotReplaceAllertGMS"), MsgBoxStyle.Critical, "PlotCalc")
        End Try
    End Sub
End Class
