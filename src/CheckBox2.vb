' Installs or removes the embedded PlotCalc.gms for one panel's user and editor folder when the
' check box is ticked or cleared. Each path is built from the parent PanelPlus's UserFolder and
' NameFolder, and the status label and PlotCalcGMSIsInstalled are kept in step with the result.
' Code that changes the check state itself clears InstallForm.IsInitialized around the change, so
' this handler does nothing then.
Imports System.IO

Public Class CheckBox2
    Inherits CheckBox

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles Me.CheckedChanged 'Изменение состояния checkbox
        ' While IsInitialized is False, state changes made from code (Button2, the rollback below)
        ' write and delete nothing.
        If InstallForm.IsInitialized Then
            Dim Panel As PanelPlus = Parent
            If Checked Then 'установка plotcalc.gms
                Try
                    ' The GMS folder is created first because WriteAllBytes does not create
                    ' missing directories.
                    If Not Directory.Exists(Panel.UserFolder & "\AppData\Roaming\Corel\" & Panel.NameFolder & "\Draw\GMS") Then
                        Directory.CreateDirectory(Panel.UserFolder & "\AppData\Roaming\Corel\" & Panel.NameFolder & "\Draw\GMS")
                    End If
                    File.WriteAllBytes(Panel.UserFolder & "\AppData\Roaming\Corel\" & Panel.NameFolder & "\Draw\GMS\PlotCalc.gms", My.Resources.PlotCalc)
                    Try
                        ' Each registry value has its own Try, so a failure on the first still
                        ' lets the second be attempted. A registry failure only shows a message,
                        ' and the install is still reported as a success.
                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Corel\CorelDRAW\" & Panel.Version & "\Draw\Application Preferences\VBA", "DelayLoadVBA", "0")
                    Catch ex As Exception
                        MsgBox(Lang("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert"), MsgBoxStyle.Critical, "PlotCalc")
                    End Try
                    Try
                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Corel\CorelDRAW\" & Panel.Version & "\Draw\Application Preferences\VBA", "TrustTemplate", "1")
                    Catch ex As Exception
                        MsgBox(Lang("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert"), MsgBoxStyle.Critical, "PlotCalc")
                    End Try
                    ' Controls(3) is the status label, the fourth control PanelPlus.New adds.
                    Panel.Controls(3).Text = Lang("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled")
                    Panel.PlotCalcGMSIsInstalled = PanelPlus.InstalledEnum.Installed
                Catch ex As Exception
                    MsgBox(Lang("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert"), MsgBoxStyle.Critical, "PlotCalc")
                    ' The file wasn't written, so the box is unticked again; with IsInitialized cleared, this
                    ' handler doesn't run again as an uninstall.
                    InstallForm.IsInitialized = False
                    Checked = False
                    InstallForm.IsInitialized = True
                End Try
            Else 'Удаление plotcalc.gms
                Try
                    ' File.Delete does not throw for a file that is already absent, so reaching
                    ' the Catch means the file could not be removed and the panel's state is left
                    ' as it was.
                    File.Delete(Panel.UserFolder & "\AppData\Roaming\Corel\" & Panel.NameFolder & "\Draw\GMS\PlotCalc.gms")
                    Try
                        ' The icons folder is removed with its contents, and any error, including
                        ' the folder not existing, is ignored.
                        Directory.Delete(Panel.UserFolder & "\AppData\Roaming\Corel\" & Panel.NameFolder & "\Draw\GMS\icons", True)
                    Catch ex As Exception
                    End Try
                    ' Hides the replace button (Controls(6)), which would otherwise still offer to
                    ' replace a file that is now gone.
                    Panel.Controls(6).Visible = False
                    Panel.Controls(3).Text = Lang("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted")
                    Panel.PlotCalcGMSIsInstalled = PanelPlus.InstalledEnum.NotInstalled
                    ' The user data file is deleted only on a Yes answer, and failing to delete it
                    ' does not undo the removal of PlotCalc.gms.
                    If File.Exists(Panel.UserFolder & "\AppData\Roaming\Corel\" & Panel.NameFolder & "\Draw\GMS\plotcalc_userdata.bin") Then
                        If MsgBox(Lang("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation"), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "PlotCalc") = MsgBoxResult.Yes Then
                            Try
                                File.Delete(Panel.UserFolder & "\AppData\Roaming\Corel\" & Panel.NameFolder & "\Draw\GMS\plotcalc_userdata.bin")
                            Catch ex As Exception
                                MsgBox(Lang("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert"), MsgBoxStyle.Critical, "PlotCalc")
                            End Try
                        End If
                    End If
                Catch ex As Exception
                    MsgBox(Lang("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert"), MsgBoxStyle.Critical, "PlotCalc")
                End Try
            End If
        End If
    End Sub
End Class
