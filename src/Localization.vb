''' <summary>
''' Holds the installer's interface texts for one language at a time in the shared Lang dictionary
''' and copies them onto InstallForm. Each language method discards the current dictionary and
''' builds a new one with the same 21 keys. Most of these methods then check that the key count
''' equals Capacity. RefreshLang reads those keys to set the form's caption, labels and button, and
''' the texts inside each visible editor panel. A language method must therefore run before
''' RefreshLang. Running a different language method and then RefreshLang again switches the display
''' language, and the screen only changes when RefreshLang runs.
''' </summary>
Public Class Localization
    ''' <summary>
    ''' Shared by the whole program, so every reader sees whichever language was built last. It
    ''' stays Nothing until a language method runs, and RefreshLang called before that raises a
    ''' NullReferenceException. The indexer throws KeyNotFoundException for an absent key. The
    ''' dictionary uses the default case-sensitive comparer, so a key must be spelled exactly as
    ''' added, including mixed cases such as DeleteFilePlotcalc_userdata.binAlert next to
    ''' DeleteFilePlotCalc.gmsAlert.
    ''' </summary>
    Public Shared Lang As Dictionary(Of String, String)
    ''' <summary>
    ''' Expected number of keys per language. It is the initial size of each new dictionary and the
    ''' target of the count check at the end of most language methods. With 21 keys the dictionary
    ''' never has to resize while being filled. Capacity does not cap the dictionary, which still
    ''' grows past it. Adding a key to the languages without raising this value makes every checked
    ''' language show its warning box.
    ''' </summary>
    Const Capacity As Integer = 21
    ''' <summary>
    ''' Copies the current language's texts onto InstallForm through the form's default instance. It
    ''' reads six keys for form-level controls and up to four more for each visible panel. It does
    ''' not set Label8, and the message keys are not read here. Hidden panels are skipped, so a
    ''' panel made visible later keeps its earlier texts until this method runs again.
    ''' </summary>
    Public Shared Sub RefreshLang()
        ' The six form-level texts are set before the panels. If one of these keys is missing, the
        ' lookup throws and the method stops with the panels still showing their previous texts.
        InstallForm.Label6.Text = Lang("Label6")
        InstallForm.Label7.Text = Lang("Label7")
        InstallForm.Label8.Text = Lang("Label8")
        InstallForm.Text = Lang("InstallForm.Text")
        InstallForm.Label9.Text = Lang("Label9")
        InstallForm.Button1.Text = Lang("InstallForm.Button1.Text")

        ' Panels are visited by index from 0 to Count - 1, so an empty collection skips the loop
        ' entirely. Child controls are addressed by position (3, 4 and 6). The order in which each
        ' panel's controls were added therefore decides which control gets which text, and
        ' inserting a control earlier in that order shifts all three indices.
        For i = 0 To InstallForm.PanelsForGraphicEditors.Count - 1
            ' Only visible panels are updated. An invisible panel is left exactly as it was, even
            ' if its install state has changed since the last refresh.
            If InstallForm.PanelsForGraphicEditors(i).Visible Then
                ' Index 4 receives the user caption on every visible panel, whatever its install
                ' state or Enabled value.
                InstallForm.PanelsForGraphicEditors(i).Controls(4).Text = Lang("PanelPlus.New.User")
                ' The status text at index 3 comes from the panel's install state. Installed gives
                ' the installed text, NeedReplace gives the replace question, and any other value
                ' clears the label.
                If InstallForm.PanelsForGraphicEditors(i).PlotCalcGMSIsInstalled = PanelPlus.InstalledEnum.Installed Then
                    InstallForm.PanelsForGraphicEditors(i).Controls(3).Text = Lang("PanelPlus.New.PlotCalcIsInstalled")
                ElseIf InstallForm.PanelsForGraphicEditors(i).PlotCalcGMSIsInstalled = PanelPlus.InstalledEnum.NeedReplace Then
                    InstallForm.PanelsForGraphicEditors(i).Controls(3).Text = Lang("PanelPlus.New.ChangeVersionQuation")
                Else
                    ' Clearing to an empty string matters because the label may still hold a
                    ' status text from an earlier state or an earlier language.
                    InstallForm.PanelsForGraphicEditors(i).Controls(3).Text = ""
                End If
                ' Index 6 receives the replace caption whatever the state. Whether that control is
                ' shown or usable is not decided here, only its wording.
                InstallForm.PanelsForGraphicEditors(i).Controls(6).Text = Lang("PanelPlus.New.Change")

                ' This test comes after the state branch, so a disabled panel always ends with the
                ' not-detected text. Example: a visible, disabled panel whose state is Installed
                ' first gets the installed text at index 3, then has it overwritten here. Moving
                ' this block above the branch would let the state text win instead.
                If InstallForm.PanelsForGraphicEditors(i).Enabled = False Then
                    InstallForm.PanelsForGraphicEditors(i).Controls(3).Text = Lang("PanelPlus.New.NotDetected")
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds Lang with the English texts. Each Add throws ArgumentException when a key repeats,
    ''' so a duplicated key fails here instead of silently replacing an earlier text. No count check
    ''' follows in this method, so a key left out here only shows up later as KeyNotFoundException
    ''' wherever it is read.
    ''' </summary>
    Public Shared Sub EN()
        ' A new dictionary replaces the old one rather than clearing it. Any code still holding a
        ' reference to the previous dictionary keeps reading the previous language.
        Lang = New Dictionary(Of String, String)(Capacity)
        ' Label7 through Label9 and InstallForm.Text are named after the form members they fill.
        ' RefreshLang reads Label7, Label9 and InstallForm.Text from this group, but not Label8.
        Lang.Add("Label7", "Select graphical editor and user to install / uninstall PlotCalc")
        Lang.Add("Label8", "Language:")
        Lang.Add("InstallForm.Text", "PlotCalc Installation / Removal")
        Lang.Add("Label9", "PlotCalc requires VBA pre-installation, to check if your graphical editor has VBA press ALT+F11 - the VBA editor should open, if not run Setup and install VBA, then PlotCalc will work")
        ' The keys from here through DeleteFilePlotCalc.gmsAlert are named after form members and
        ' message boxes. RefreshLang does not read any of them.
        Lang.Add("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert", "Unable to retrieve a list of users on the system")
        Lang.Add("Button2.button2_Click.PlotCalcIsChangedSuccess", "PlotCalc successfully replaced :)")
        Lang.Add("Button2.button2_Click.MsgBox.NotReplaceAllertGMS", "Unable to replace PlotCalc.gms file")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert", "Unable to make changes to the system registry")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert", "Unable to write PlotCalc.gms file")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled", "PlotCalc successfully installed :)")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted", "PlotCalc removed")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation", "Delete user settings for PlotCalc?")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert", "Unable to delete plotcalc_userdata.bin file")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert", "Unable to delete PlotCalc.gms file")
        ' The five PanelPlus.New keys feed the per-panel texts in RefreshLang. User goes to index
        ' 4 and Change to index 6. NotDetected, PlotCalcIsInstalled and ChangeVersionQuation go to
        ' index 3.
        Lang.Add("PanelPlus.New.NotDetected", "not detected")
        Lang.Add("PanelPlus.New.User", "User:")
        Lang.Add("PanelPlus.New.Change", "Replace")
        Lang.Add("PanelPlus.New.PlotCalcIsInstalled", "PlotCalc is installed")
        Lang.Add("PanelPlus.New.ChangeVersionQuation", "PlotCalc is installed, but the version does not match this one. Replace?")
        ' Label6 is added near the end but is the first key RefreshLang reads. Insertion order
        ' does not affect lookups by key.
        Lang.Add("Label6", "If you have just added a new user or installed an graphical editor and have never run it, make at least one run and reload the installer to be able to detect the graphical editor")
        ' The last key of the set, used by RefreshLang for Button1's caption. Counting from
        ' Label7, this is the 21st Add, matching Capacity.
        Lang.Add("InstallForm.Button1.Text", "OK")

    End Sub

    ''' <summary>
    ''' Rebuilds Lang with the Ukrainian texts under the same 21 keys. Like EN, this method returns
    ''' without comparing Lang.Count with Capacity, so only a duplicate key is caught while filling.
    ''' </summary>
    Public Shared Sub UK()
        ' Replacing the dictionary before the first Add means that a throw partway through leaves
        ' Lang holding only the keys added so far, not the previous language.
        Lang = New Dictionary(Of String, String)(Capacity)
        Lang.Add("Label7", "Виберіть графічний редактор та користувача для встановлення / видалення PlotCalc")
        Lang.Add("Label8", "Мова:")
        Lang.Add("InstallForm.Text", "PlotCalc Встановлення / Видалення")
        Lang.Add("Label9", "Для роботи PlotCalc потрібне обов'язкове попереднє встановлення VBA, щоб перевірити наявність VBA у вашому графічному редакторі натисніть ALT+F11 - повинен відкритися редактор VBA, якщо редактор не відкривається запустіть Setup і доустановіть VBA, після чого PlotCalc запрацює")
        Lang.Add("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert", "Неможливо отримати перелік користувачів у системі")
        Lang.Add("Button2.button2_Click.PlotCalcIsChangedSuccess", "PlotCalc успішно замінено :)")
        Lang.Add("Button2.button2_Click.MsgBox.NotReplaceAllertGMS", "Неможливо замінити файл PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert", "Неможливо внести зміни до системного реєстру")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert", "Неможливо записати файл PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled", "PlotCalc успішно встановлено :)")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted", "PlotCalc видалено")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation", "Видалити налаштування користувача для PlotCalc?")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert", "Неможливо видалити файл plotcalc_userdata.bin")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert", "Неможливо видалити файл PlotCalc.gms")
        Lang.Add("PanelPlus.New.NotDetected", "не виявлено")
        Lang.Add("PanelPlus.New.User", "Користувач:")
        Lang.Add("PanelPlus.New.Change", "Замінити")
        Lang.Add("PanelPlus.New.PlotCalcIsInstalled", "PlotCalc встановлений")
        ' The replace question goes to index 3 of a visible, enabled panel whose state is
        ' NeedReplace.
        Lang.Add("PanelPlus.New.ChangeVersionQuation", "PlotCalc встановлений, але версія не відповідає даній. Замінити?")
        Lang.Add("Label6", "Якщо ви щойно додали нового користувача або встановили графічний редактор і ніколи не запускали його, зробіть хоча б один запуск і перезавантажте інсталятор, щоб з'явилася можливість виявити графічний редактор")
        Lang.Add("InstallForm.Button1.Text", "ОК")
    End Sub

    ''' <summary>
    ''' Rebuilds Lang with the Russian texts. It is the first method in the class that verifies its
    ''' key count before returning.
    ''' </summary>
    Public Shared Sub RU()
        ' Same fresh-dictionary pattern as every language method, so switching to this language
        ' drops every text of the previous one at once.
        Lang = New Dictionary(Of String, String)(Capacity)
        Lang.Add("Label7", "Выберите графический редактор и пользователя для установки / удаления PlotCalc")
        Lang.Add("Label8", "Язык:")
        Lang.Add("InstallForm.Text", "PlotCalc Установка / Удаление")
        Lang.Add("Label9", "Для работы PlotCalc требуется обязательная предустановка VBA, чтобы проверить наличие VBA в вашем графическом редакторе нажмите ALT+F11 - должен открыться редактор VBA, если редактор не открывается запустите Setup и доустановите VBA, после чего PlotCalc заработает")
        Lang.Add("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert", "Невозможно получить список пользователей в системе")
        Lang.Add("Button2.button2_Click.PlotCalcIsChangedSuccess", "PlotCalc успешно заменён :)")
        Lang.Add("Button2.button2_Click.MsgBox.NotReplaceAllertGMS", "Невозможно заменить файл PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert", "Невозможно внести изменения в системный реестр")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert", "Невозможно записать файл PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled", "PlotCalc успешно установлен :)")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted", "PlotCalc удалён")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation", "Удалить настройки пользователя для PlotCalc?")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert", "Невозможно удалить файл plotcalc_userdata.bin")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert", "Невозможно удалить файл PlotCalc.gms")
        Lang.Add("PanelPlus.New.NotDetected", "не обнаружен")
        Lang.Add("PanelPlus.New.User", "Пользователь:")
        Lang.Add("PanelPlus.New.Change", "Заменить")
        Lang.Add("PanelPlus.New.PlotCalcIsInstalled", "PlotCalc установлен")
        Lang.Add("PanelPlus.New.ChangeVersionQuation", "PlotCalc установлен, но версия не соответствует данной. Заменить?")
        Lang.Add("Label6", "Если вы только что добавили нового пользователя или установили графический редактор и ни разу не запускали его, сделайте хотя бы один запуск и перезагрузите инсталлятор чтобы появилась возможность обнаружить графический редактор")
        Lang.Add("InstallForm.Button1.Text", "ОК")
        ' Compares the number of distinct keys with Capacity and, if they differ, shows a message
        ' box that includes the actual count. Example: with only 20 keys added, the box shows 20,
        ' the method still returns normally, and Lang stays one key short. A duplicate key never
        ' reaches this line, because Add has already thrown.
        If Lang.Count <> Capacity Then MsgBox("Capacity указан неверно (" & Lang.Count & ")")
    End Sub

    ''' <summary>
    ''' Rebuilds Lang with the Portuguese texts, then runs the same count check as RU.
    ''' </summary>
    Public Shared Sub PT()
        Lang = New Dictionary(Of String, String)(Capacity)
        Lang.Add("Label7", "Selecione o editor gráfico e usuário para instalar / desinstalar PlotCalc")
        Lang.Add("Label8", "Idioma:")
        Lang.Add("InstallForm.Text", "Instalação / remoção do PlotCalc")
        Lang.Add("Label9", "PlotCalc requer pré-instalação do VBA, para verificar se seu editor gráfico tem VBA pressione ALT+F11 - o editor VBA deve abrir, se não rodar Setup e instalar VBA, então o PlotCalc irá funcionar")
        Lang.Add("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert", "Incapaz de recuperar a lista de usuários no sistema")
        Lang.Add("Button2.button2_Click.PlotCalcIsChangedSuccess", "PlotCalc substituído com sucesso :)")
        Lang.Add("Button2.button2_Click.MsgBox.NotReplaceAllertGMS", "Impossível substituir o arquivo PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert", "Incapaz de fazer mudanças no registro do sistema")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert", "Incapaz de escrever o arquivo PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled", "PlotCalc instalado com sucesso :)")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted", "PlotCalc removido")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation", "Excluir configurações de usuário para PlotCalc?")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert", "Impossível apagar o arquivo plotcalc_userdata.bin")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert", "Impossível apagar o arquivo PlotCalc.gms")
        Lang.Add("PanelPlus.New.NotDetected", "não detectado")
        Lang.Add("PanelPlus.New.User", "Usuário:")
        Lang.Add("PanelPlus.New.Change", "Substitua")
        Lang.Add("PanelPlus.New.PlotCalcIsInstalled", "PlotCalc está instalado")
        Lang.Add("PanelPlus.New.ChangeVersionQuation", "O PlotCalc está instalado, mas a versão não corresponde a esta. Substituir?")
        Lang.Add("Label6", "Se você acabou de adicionar um novo usuário ou instalar um editor de imagens e nunca o executou, faça pelo menos uma execução e recarregue o instalador para poder detectar o editor de imagens")
        ' Button1's caption here is the same OK string used by several other languages. Each
        ' language still adds it under its own call, so no language depends on another having run.
        Lang.Add("InstallForm.Button1.Text", "OK")

        ' The check only warns; it does not throw or restore a previous language. After a
        ' mismatch, RefreshLang can still run and will fail at the first key it reads that is
        ' absent.
        If Lang.Count <> Capacity Then MsgBox("Capacity указан неверно (" & Lang.Count & ")")
    End Sub

    ''' <summary>
    ''' Rebuilds Lang with the Chinese texts. This method has no count check, so a dropped key is
    ''' noticed only when RefreshLang or another reader asks for it.
    ''' </summary>
    Public Shared Sub ZH()
        Lang = New Dictionary(Of String, String)(Capacity)
        Lang.Add("Label7", "选择图形编辑器和用户来安装/卸载PlotCalc")
        ' This value ends with an ideographic full stop rather than the colon used in most other
        ' languages. The same holds for PanelPlus.New.User below.
        Lang.Add("Label8", "语言。")
        Lang.Add("InstallForm.Text", "PlotCalc安装/拆除")
        Lang.Add("Label9", "PlotCalc需要预先安装VBA，检查你的图形编辑器是否有VBA，按ALT+F11 - VBA编辑器应该打开，如果没有，运行设置并安装VBA，那么PlotCalc就可以工作了。")
        Lang.Add("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert", "无法检索到系统中的用户列表")
        Lang.Add("Button2.button2_Click.PlotCalcIsChangedSuccess", "PlotCalc成功替换 :)")
        Lang.Add("Button2.button2_Click.MsgBox.NotReplaceAllertGMS", "无法替换PlotCalc.gms文件")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert", "无法对系统注册表进行修改")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert", "无法写入PlotCalc.gms文件")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled", "PlotCalc成功安装 :)")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted", "移除PlotCalc")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation", "删除PlotCalc的用户设置？")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert", "无法删除 plotcalc_userdata.bin 文件")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert", "无法删除PlotCalc.gms文件")
        Lang.Add("PanelPlus.New.NotDetected", "未发现")
        Lang.Add("PanelPlus.New.User", "用户。")
        Lang.Add("PanelPlus.New.Change", "替换")
        Lang.Add("PanelPlus.New.PlotCalcIsInstalled", "PlotCalc已经安装")
        Lang.Add("PanelPlus.New.ChangeVersionQuation", "PlotCalc已经安装，但版本与此不符。替换？")
        Lang.Add("Label6", "如果你刚刚添加了一个新的用户或安装了一个图像编辑器，但从未运行过，请至少运行一次并重新加载安装程序，以便能够检测到图像编辑器。")
        ' Button1's caption for this language, read by RefreshLang like every other language's
        ' entry for this key.
        Lang.Add("InstallForm.Button1.Text", "认可")
    End Sub

    ''' <summary>
    ''' Rebuilds Lang with the Polish texts under the same 21 keys, followed by the count check.
    ''' </summary>
    Public Shared Sub PL()
        Lang = New Dictionary(Of String, String)(Capacity)
        Lang.Add("Label7", "Wybierz edytor graficzny i użytkownika do zainstalowania / odinstalowania PlotCalc")
        Lang.Add("Label8", "Język:")
        Lang.Add("InstallForm.Text", "Instalacja / Usuwanie PlotCalc")
        Lang.Add("Label9", "PlotCalc wymaga preinstalacji VBA, aby sprawdzić czy twój edytor graficzny posiada VBA naciśnij ALT+F11 - edytor VBA powinien się otworzyć, jeśli nie uruchom Setup i zainstaluj VBA, wtedy PlotCalc będzie działał")
        Lang.Add("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert", "Nie można pobrać listy użytkowników w systemie")
        Lang.Add("Button2.button2_Click.PlotCalcIsChangedSuccess", "PlotCalc pomyślnie zastąpiony :)")
        Lang.Add("Button2.button2_Click.MsgBox.NotReplaceAllertGMS", "Nie można zastąpić pliku PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert", "Nie można wprowadzić zmian w rejestrze systemowym")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert", "Nie można zapisać pliku PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled", "PlotCalc zainstalowany pomyślnie :)")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted", "PlotCalc usunięty")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation", "Usunąć ustawienia użytkownika dla PlotCalc?")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert", "Nie można usunąć pliku plotcalc_userdata.bin")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert", "Nie można usunąć pliku PlotCalc.gms")
        ' NotDetected goes to index 3 of every visible panel whose Enabled is False, overriding
        ' whichever status text the install state chose.
        Lang.Add("PanelPlus.New.NotDetected", "niewykryty")
        Lang.Add("PanelPlus.New.User", "Użytkownik:")
        Lang.Add("PanelPlus.New.Change", "Wymienić")
        Lang.Add("PanelPlus.New.PlotCalcIsInstalled", "PlotCalc jest zainstalowany")
        Lang.Add("PanelPlus.New.ChangeVersionQuation", "PlotCalc jest zainstalowany, ale jego wersja nie jest zgodna z tą. Zastąpić?")
        Lang.Add("Label6", "Jeśli właśnie dodałeś nowego użytkownika lub zainstalowałeś edytor obrazu i nigdy go nie uruchamiałeś, wykonaj przynajmniej jedno uruchomienie i przeładuj instalator, aby móc wykryć edytor obrazu")
        Lang.Add("InstallForm.Button1.Text", "OK")

        ' Passing this check proves only the number of distinct keys. A misspelled key still
        ' counts toward 21 while leaving the correctly spelled one absent.
        If Lang.Count <> Capacity Then MsgBox("Capacity указан неверно (" & Lang.Count & ")")
    End Sub

    ''' <summary>
    ''' Rebuilds Lang with the German texts and checks the count against Capacity at the end.
    ''' </summary>
    Public Shared Sub DE()
        Lang = New Dictionary(Of String, String)(Capacity)
        Lang.Add("Label7", "Wählen Sie den grafischen Editor und den Benutzer zur Installation/Deinstallation von PlotCalc")
        Lang.Add("Label8", "Sprache:")
        Lang.Add("InstallForm.Text", "PlotCalc Installation / Deinstallation")
        Lang.Add("Label9", "PlotCalc erfordert die Vorinstallation von VBA. Um zu prüfen, ob Ihr grafischer Editor über VBA verfügt, drücken Sie ALT+F11 - der VBA-Editor sollte sich öffnen; falls nicht, führen Sie Setup aus und installieren Sie VBA, dann funktioniert PlotCalc")
        Lang.Add("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert", "Liste der Benutzer im System kann nicht abgerufen werden")
        Lang.Add("Button2.button2_Click.PlotCalcIsChangedSuccess", "PlotCalc erfolgreich ersetzt :)")
        Lang.Add("Button2.button2_Click.MsgBox.NotReplaceAllertGMS", "PlotCalc.gms-Datei kann nicht ersetzt werden")
        ' The registry and file-write alerts are stored like any other text. Showing them is up to
        ' whichever code reads these keys, since RefreshLang does not.
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert", "Änderungen an der Systemregistrierung können nicht vorgenommen werden")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert", "PlotCalc.gms-Datei kann nicht geschrieben werden")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled", "PlotCalc erfolgreich installiert :)")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted", "PlotCalc entfernt")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation", "Benutzereinstellungen für PlotCalc löschen?")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert", "Die Datei plotcalc_userdata.bin kann nicht gelöscht werden")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert", "PlotCalc.gms-Datei kann nicht gelöscht werden")
        Lang.Add("PanelPlus.New.NotDetected", "nicht erkannt")
        Lang.Add("PanelPlus.New.User", "Benutzer:")
        Lang.Add("PanelPlus.New.Change", "Ersetzen Sie")
        Lang.Add("PanelPlus.New.PlotCalcIsInstalled", "PlotCalc ist installiert")
        Lang.Add("PanelPlus.New.ChangeVersionQuation", "PlotCalc ist installiert, aber die Version stimmt nicht mit dieser überein. Ersetzen?")
        Lang.Add("Label6", "Wenn Sie gerade einen neuen Benutzer hinzugefügt oder einen Bildeditor installiert haben und ihn noch nie ausgeführt haben, führen Sie mindestens einen Durchlauf durch und laden Sie das Installationsprogramm neu, um den Bildeditor erkennen zu können")
        Lang.Add("InstallForm.Button1.Text", "OK")

        ' If a key is added to this method but not to the others, this check passes only after
        ' Capacity is raised. Every other checked language then shows the warning until it gets
        ' the new key too.
        If Lang.Count <> Capacity Then MsgBox("Capacity указан неверно (" & Lang.Count & ")")
    End Sub

    ''' <summary>
    ''' Rebuilds Lang with the French texts, followed by the count check.
    ''' </summary>
    Public Shared Sub FR()
        Lang = New Dictionary(Of String, String)(Capacity)
        Lang.Add("Label7", "Sélectionner l'éditeur graphique et l'utilisateur pour installer / désinstaller PlotCalc")
        Lang.Add("Label8", "Langue:")
        Lang.Add("InstallForm.Text", "Installation / Suppression de PlotCalc")
        Lang.Add("Label9", "PlotCalc nécessite une pré-installation de VBA, pour vérifier si votre éditeur graphique dispose de VBA, appuyez sur ALT+F11 - l'éditeur VBA devrait s'ouvrir, si ce n'est pas le cas, exécutez Setup et installez VBA, puis PlotCalc fonctionnera.")
        Lang.Add("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert", "Impossible de récupérer une liste d'utilisateurs sur le système")
        Lang.Add("Button2.button2_Click.PlotCalcIsChangedSuccess", "PlotCalc remplacé avec succès :)")
        Lang.Add("Button2.button2_Click.MsgBox.NotReplaceAllertGMS", "Impossible de remplacer le fichier PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert", "Impossible d'apporter des modifications au registre du système")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert", "Impossible d'écrire le fichier PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled", "PlotCalc installé avec succès :)")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted", "PlotCalc supprimé")
        ' The question texts are plain strings. Any Yes/No handling around them lies with the code
        ' that displays them, not with this class.
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation", "Supprimer les paramètres utilisateur de PlotCalc ?")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert", "Impossible de supprimer le fichier plotcalc_userdata.bin")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert", "Impossible de supprimer le fichier PlotCalc.gms")
        Lang.Add("PanelPlus.New.NotDetected", "non détecté")
        Lang.Add("PanelPlus.New.User", "Utilisateur:")
        Lang.Add("PanelPlus.New.Change", "Remplacer")
        Lang.Add("PanelPlus.New.PlotCalcIsInstalled", "PlotCalc est installé")
        Lang.Add("PanelPlus.New.ChangeVersionQuation", "PlotCalc est installé, mais la version ne correspond pas à celle-ci. Remplacer ?")
        Lang.Add("Label6", "Si vous venez d'ajouter un nouvel utilisateur ou d'installer un éditeur d'images et que vous ne l'avez jamais exécuté, effectuez au moins une exécution et rechargez le programme d'installation pour pouvoir détecter l'éditeur d'images.")
        Lang.Add("InstallForm.Button1.Text", "OK")

        ' Shows the warning box with the real count on a mismatch, and returns normally in every
        ' case.
        If Lang.Count <> Capacity Then MsgBox("Capacity указан неверно (" & Lang.Count & ")")
    End Sub

    ''' <summary>
    ''' Rebuilds Lang with the Slovak texts under the same keys, ending with the count check.
    ''' </summary>
    Public Shared Sub SK()
        Lang = New Dictionary(Of String, String)(Capacity)
        Lang.Add("Label7", "Výber grafického editora a používateľa na inštaláciu/odinštaláciu programu PlotCalc")
        Lang.Add("Label8", "Jazyk:")
        Lang.Add("InstallForm.Text", "Inštalácia / odstránenie programu PlotCalc")
        Lang.Add("Label9", "PlotCalc vyžaduje predinštaláciu VBA, ak chcete skontrolovať, či váš grafický editor má VBA, stlačte ALT+F11 - mal by sa otvoriť editor VBA, ak nie, spustite Setup a nainštalujte VBA, potom bude PlotCalc fungovať")
        Lang.Add("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert", "Nie je možné načítať zoznam používateľov v systéme")
        Lang.Add("Button2.button2_Click.PlotCalcIsChangedSuccess", "PlotCalc úspešne nahradený :)")
        Lang.Add("Button2.button2_Click.MsgBox.NotReplaceAllertGMS", "Nie je možné nahradiť súbor PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert", "Nie je možné vykonať zmeny v systémovom registri")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert", "Nie je možné zapísať súbor PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled", "PlotCalc úspešne nainštalovaný :)")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted", "Odstránenie funkcie PlotCalc")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation", "Odstránenie používateľských nastavení pre PlotCalc?")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert", "Nie je možné odstrániť súbor plotcalc_userdata.bin")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert", "Nie je možné odstrániť súbor PlotCalc.gms")
        Lang.Add("PanelPlus.New.NotDetected", "nezistené")
        Lang.Add("PanelPlus.New.User", "Používateľ:")
        ' The Change text is placed at index 6 of each visible panel. A longer translation like
        ' this one must still fit that control, since nothing here resizes it.
        Lang.Add("PanelPlus.New.Change", "Vymeňte stránku")
        Lang.Add("PanelPlus.New.PlotCalcIsInstalled", "PlotCalc je nainštalovaný")
        Lang.Add("PanelPlus.New.ChangeVersionQuation", "Program PlotCalc je nainštalovaný, ale jeho verzia sa nezhoduje s touto verziou. Nahradiť?")
        Lang.Add("Label6", "Ak ste práve pridali nového používateľa alebo nainštalovali editor obrázkov a nikdy ste ho nespustili, vykonajte aspoň jedno spustenie a znovu načítajte inštalačný program, aby ste mohli rozpoznať editor obrázkov.")
        Lang.Add("InstallForm.Button1.Text", "OK")

        ' Same warn-only count check as the other checked languages.
        If Lang.Count <> Capacity Then MsgBox("Capacity указан неверно (" & Lang.Count & ")")
    End Sub

    ''' <summary>
    ''' Fills Lang with the Slovenian texts under the same keys, followed by the count check.
    ''' </summary>
    Public Shared Sub SL()
        ' Building starts with a fresh dictionary sized to Capacity, exactly as in the other
        ' language methods.
        Lang = New Dictionary(Of String, String)(Capacity)
        Lang.Add("Label7", "Izberite grafični urejevalnik in uporabnika za namestitev / odstranitev programa PlotCalc")
        Lang.Add("Label8", "Jezik:")
        Lang.Add("InstallForm.Text", "Namestitev / odstranitev programa PlotCalc")
        Lang.Add("Label9", "PlotCalc zahteva predhodno namestitev VBA. Da preverite, ali ima vaš grafični urejevalnik VBA, pritisnite ALT+F11 - odpreti bi se moral urejevalnik VBA; če se ne odpre, zaženite Setup in namestite VBA, nato bo PlotCalc deloval")
        Lang.Add("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert", "Seznama uporabnikov v sistemu ni mogoče pridobiti")
        Lang.Add("Button2.button2_Click.PlotCalcIsChangedSuccess", "PlotCalc uspešno zamenjan :)")
        Lang.Add("Button2.button2_Click.MsgBox.NotReplaceAllertGMS", "Datoteke PlotCalc.gms ni mogoče zamenjati")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert", "Sistemskega registra ni mogoče spremeniti")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert", "Datoteke PlotCalc.gms ni mogoče zapisati")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled", "PlotCalc uspešno nameščen :)")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted", "PlotCalc odstranjen")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation", "Izbrišem uporabniške nastavitve za PlotCalc?")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert", "Datoteke plotcalc_userdata.bin ni mogoče izbrisati")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert", "Datoteke PlotCalc.gms ni mogoče izbrisati")
        Lang.Add("PanelPlus.New.NotDetected", "ni zaznano")
        Lang.Add("PanelPlus.New.User", "Uporabnik:")
        Lang.Add("PanelPlus.New.Change", "Zamenjaj")
        Lang.Add("PanelPlus.New.PlotCalcIsInstalled", "PlotCalc je nameščen")
        Lang.Add("PanelPlus.New.ChangeVersionQuation", "PlotCalc je nameščen, vendar se njegova različica ne ujema s to. Zamenjam?")
        Lang.Add("Label6", "Če ste pravkar dodali novega uporabnika ali namestili grafični urejevalnik in ga še niste zagnali, ga vsaj enkrat zaženite in znova naložite namestitveni program, da bo lahko zaznal grafični urejevalnik")
        ' Button1's caption here is two words. RefreshLang assigns it unchanged, so any fit to the
        ' button depends on the form's layout.
        Lang.Add("InstallForm.Button1.Text", "V redu")

        ' A mismatch shows the count in a message box; the method still returns with whatever keys
        ' were added.
        If Lang.Count <> Capacity Then MsgBox("Capacity указан неверно (" & Lang.Count & ")")
    End Sub

    ''' <summary>
    ''' Rebuilds Lang with the Italian texts, followed by the count check.
    ''' </summary>
    Public Shared Sub IT()
        Lang = New Dictionary(Of String, String)(Capacity)
        Lang.Add("Label7", "Seleziona editor grafico e utente per installare/disinstallare PlotCalc")
        Lang.Add("Label8", "Lingua:")
        Lang.Add("InstallForm.Text", "Installazione / disinstallazione di PlotCalc")
        Lang.Add("Label9", "Per PlotCalc è obbligatorio preinstallare VBA. Per verificare la presenza di VBA nell'editor grafico premere ALT+F11 - l'editor VBA dovrebbe aprirsi, se l'editor non si apre, avviare Setup e installare VBA, poi PlotCalc funzionerà")
        Lang.Add("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert", "Impossibile ottenere l'elenco degli utenti nel sistema")
        Lang.Add("Button2.button2_Click.PlotCalcIsChangedSuccess", "PlotCalc sostituito con successo :)")
        Lang.Add("Button2.button2_Click.MsgBox.NotReplaceAllertGMS", "Impossibile sostituire il file PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert", "Impossibile modificare il registro di sistema")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert", "Impossibile scrivere il file PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled", "PlotCalc installato con successo :)")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted", "PlotCalc cancellato")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation", "Cancellare le impostazioni utente per PlotCalc?")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert", "Impossibile eliminare plotcalc_userdata.bin")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert", "Impossibile eliminare il file PlotCalc.gms")
        Lang.Add("PanelPlus.New.NotDetected", "non rilevato")
        Lang.Add("PanelPlus.New.User", "Utente:")
        Lang.Add("PanelPlus.New.Change", "Sostituire")
        ' The installed text goes to index 3 of a visible, enabled panel whose state is Installed.
        ' A disabled panel shows NotDetected instead.
        Lang.Add("PanelPlus.New.PlotCalcIsInstalled", "PlotCalc installato")
        Lang.Add("PanelPlus.New.ChangeVersionQuation", "PlotCalc è installato, ma la versione non corrisponde a questa. Sostituire?")
        Lang.Add("Label6", "Se avete appena aggiunto un nuovo utente o installato un editor grafico e non l'avete mai eseguito, fate almeno un'esecuzione e ricaricate l'installer per essere in grado di rilevare l'editor grafico")
        Lang.Add("InstallForm.Button1.Text", "OK")

        ' Warn-only count check against Capacity, matching the other checked language methods.
        If Lang.Count <> Capacity Then MsgBox("Capacity указан неверно (" & Lang.Count & ")")
    End Sub

    ''' <summary>
    ''' Rebuilds Lang with the Vietnamese texts under the same 21 keys, then checks the count.
    ''' </summary>
    Public Shared Sub VI()
        Lang = New Dictionary(Of String, String)(Capacity)
        Lang.Add("Label7", "Chọn trình chỉnh sửa đồ họa và người dùng để cài đặt / gỡ cài đặt PlotCalc")
        Lang.Add("Label8", "Ngôn ngữ:")
        Lang.Add("InstallForm.Text", "Cài đặt / Gỡ cài đặt PlotCalc")
        ' This value ends with a trailing space. RefreshLang copies it as is, because nothing in
        ' this class trims the texts.
        Lang.Add("Label9", "Để PlotCalc hoạt động, cần có cài đặt trước VBA bắt buộc, để kiểm tra VBA trong trình chỉnh sửa đồ họa của bạn, hãy nhấn ALT + F11 - trình chỉnh sửa VBA sẽ mở, nếu trình chỉnh sửa không mở, hãy chạy Thiết lập và cài đặt VBA, sau đó PlotCalc sẽ hoạt động ")
        Lang.Add("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert", "Không thể lấy danh sách người dùng trong hệ thống")
        Lang.Add("Button2.button2_Click.PlotCalcIsChangedSuccess", "PlotCalc đã thay đổi thành công :)")
        Lang.Add("Button2.button2_Click.MsgBox.NotReplaceAllertGMS", "Không thể thay thế tệp PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert", "Không thể thực hiện thay đổi đối với sổ đăng ký hệ thống")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert", "Không thể ghi tệp PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled", "Đã cài đặt thành công PlotCalc :)")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted", "Đã xóa PlotCalc")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation", "Xóa cài đặt người dùng cho PlotCalc?")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert", "Không thể xóa tệp plotcalc_userdata.bin")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert", "Không thể xóa tệp PlotCalc.gms")
        Lang.Add("PanelPlus.New.NotDetected", "Không bị phát hiện")
        Lang.Add("PanelPlus.New.User", "Người dùng:")
        Lang.Add("PanelPlus.New.Change", "Thay thế")
        Lang.Add("PanelPlus.New.PlotCalcIsInstalled", "PlotCalc đã cài đặt")
        Lang.Add("PanelPlus.New.ChangeVersionQuation", "PlotCalc đã được cài đặt, nhưng phiên bản không phù hợp với điều này. Thay thế?")
        Lang.Add("Label6", "Nếu bạn vừa thêm người dùng mới hoặc cài đặt một trình chỉnh sửa đồ họa và chưa bao giờ khởi chạy nó, hãy khởi chạy ít nhất một lần và tải lại trình cài đặt để có thể phát hiện trình chỉnh sửa đồ họa")
        Lang.Add("InstallForm.Button1.Text", "VÂNG")

        ' Same warn-only check. Success here does not prove that the keys match those RefreshLang
        ' reads.
        If Lang.Count <> Capacity Then MsgBox("Capacity указан неверно (" & Lang.Count & ")")
    End Sub

    ''' <summary>
    ''' Rebuilds Lang with the Kazakh texts and checks the count at the end.
    ''' </summary>
    Public Shared Sub KK()
        Lang = New Dictionary(Of String, String)(Capacity)
        Lang.Add("Label7", "PlotCalc орнату/жою үшін графикалық редакторды және пайдаланушыны таңдаңыз")
        Lang.Add("Label8", "Тіл:")
        Lang.Add("InstallForm.Text", "PlotCalc орнату/жою")
        Lang.Add("Label9", "PlotCalc жұмыс істеуі үшін міндетті VBA алдын ала орнатуы қажет, графикалық редакторда VBA бар-жоғын тексеру үшін ALT + F11 пернелер тіркесімін басыңыз - VBA өңдегіші ашылуы керек, егер редактор ашылмаса, Setup іске қосыңыз. және VBA орнатыңыз, содан кейін PlotCalc жұмыс істейді")
        Lang.Add("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert", "Жүйедегі пайдаланушылар тізімін алу мүмкін емес")
        ' Spacing inside a value, such as the smiley here, is kept exactly as written, because
        ' values are stored and assigned without change.
        Lang.Add("Button2.button2_Click.PlotCalcIsChangedSuccess", "PlotCalc сәтті өзгертілді : )")
        Lang.Add("Button2.button2_Click.MsgBox.NotReplaceAllertGMS", "PlotCalc.gms файлын ауыстыру мүмкін емес")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert", "Жүйе тізіліміне өзгертулер енгізу мүмкін емес")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert", "PlotCalc.gms файлын жазу мүмкін емес")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled", "PlotCalc сәтті орнатылды :)")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted", "PlotCalc жойылды")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation", "PlotCalc үшін пайдаланушы параметрлерін жою керек пе?")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert", "plotcalc_userdata.bin файлын жою мүмкін емес")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert", "PlotCalc.gms файлын жою мүмкін емес")
        Lang.Add("PanelPlus.New.NotDetected", "Анықталмаған")
        Lang.Add("PanelPlus.New.User", "Пайдаланушы:")
        Lang.Add("PanelPlus.New.Change", "Ауыстыру")
        Lang.Add("PanelPlus.New.PlotCalcIsInstalled", "PlotCalc орнатылған")
        Lang.Add("PanelPlus.New.ChangeVersionQuation", "PlotCalc орнатылған, бірақ нұсқасы бұған сәйкес келмейді. Ауыстыру керек пе?")
        Lang.Add("Label6", "Жаңа пайдаланушы қоссаңыз немесе графикалық редакторды орнатып, оны ешқашан іске қоспасаңыз, графикалық редакторды анықтау үшін кем дегенде бір іске қосып, орнатушыны қайта жүктеңіз")
        Lang.Add("InstallForm.Button1.Text", "Жарайды")

        ' Warn-only count check identical to the other checked languages.
        If Lang.Count <> Capacity Then MsgBox("Capacity указан неверно (" & Lang.Count & ")")
    End Sub

    ''' <summary>
    ''' Rebuilds Lang with the Spanish texts, followed by the count check.
    ''' </summary>
    Public Shared Sub ES()
        Lang = New Dictionary(Of String, String)(Capacity)
        Lang.Add("Label7", "Seleccionar editor gráfico y usuario para instalar/desinstalar PlotCalc")
        Lang.Add("Label8", "Idioma:")
        Lang.Add("InstallForm.Text", "Instalar / Desinstalar PlotCalc")
        Lang.Add("Label9", "Para PlotCalc preinstalado obligatoriamente VBA. Para comprobar la presencia de VBA en su editor gráfico pulse ALT+F11 - el editor de VBA debe abrirse, si el editor no se abre, inicie Setup e instale el VBA, entonces PlotCalc funcionará")
        Lang.Add("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert", "No se puede obtener la lista de usuarios en el sistema")
        Lang.Add("Button2.button2_Click.PlotCalcIsChangedSuccess", "PlotCalc reemplazado con éxito :)")
        Lang.Add("Button2.button2_Click.MsgBox.NotReplaceAllertGMS", "No se puede reemplazar el archivo PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert", "No se puede cambiar el registro del sistema")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert", "No se puede escribir el archivo PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled", "PlotCalc se ha instalado correctamente :)")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted", "PlotCalc eliminado")
        ' Values may begin with punctuation such as an inverted question mark; the dictionary
        ' stores any string unchanged.
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation", "¿Borrar la configuración de usuario de PlotCalc?")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert", "No se puede eliminar plotcalc_userdata.bin")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert", "No se puede eliminar el archivo PlotCalc.gms")
        Lang.Add("PanelPlus.New.NotDetected", "no detectado")
        Lang.Add("PanelPlus.New.User", "Usuario:")
        Lang.Add("PanelPlus.New.Change", "Reemplazar")
        Lang.Add("PanelPlus.New.PlotCalcIsInstalled", "PlotCalc instalado")
        Lang.Add("PanelPlus.New.ChangeVersionQuation", "PlotCalc está instalado, pero la versión no coincide con esta. ¿Reemplazar?")
        Lang.Add("Label6", "Si acaba de añadir un nuevo usuario o instalar un editor gráfico y nunca lo ha ejecutado, realice al menos una ejecución y vuelva a cargar el instalador para poder detectar el editor gráfico")
        Lang.Add("InstallForm.Button1.Text", "OK")

        ' On a mismatch, the box reports the actual count so it can be compared with Capacity.
        If Lang.Count <> Capacity Then MsgBox("Capacity указан неверно (" & Lang.Count & ")")
    End Sub

    ''' <summary>
    ''' Rebuilds Lang with the Turkish texts under the same keys, ending with the count check.
    ''' </summary>
    Public Shared Sub TR()
        Lang = New Dictionary(Of String, String)(Capacity)
        Lang.Add("Label7", "PlotCalc'ı yüklemek/kaldırmak için grafik düzenleyiciyi ve kullanıcıyı seçin")
        Lang.Add("Label8", "Dil:")
        Lang.Add("InstallForm.Text", "PlotCalc Yükle / Kaldır")
        Lang.Add("Label9", "PlotCalc için önceden yüklenmiş VBA zorunludur. Grafik düzenleyicinizde VBA'nın varlığını kontrol etmek için ALT+F11 tuşlarına basın - VBA düzenleyicisi açılmalıdır, düzenleyici açılmazsa, Kurulum'u başlatın ve VBA'yı yükleyin, ardından PlotCalc çalışacaktır")
        Lang.Add("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert", "Sistemdeki kullanıcıların listesi alınamıyor")
        Lang.Add("Button2.button2_Click.PlotCalcIsChangedSuccess", "PlotCalc başarıyla değiştirildi :)")
        Lang.Add("Button2.button2_Click.MsgBox.NotReplaceAllertGMS", "PlotCalc.gms dosyası değiştirilemiyor")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert", "Sistem kayıt defteri değiştirilemiyor")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert", "PlotCalc.gms dosyası yazılamıyor")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled", "PlotCalc başarıyla yüklendi :)")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted", "PlotCalc silindi")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation", "PlotCalc için kullanıcı ayarları silinsin mi?")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert", "plotcalc_userdata.bin silinemiyor")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert", "PlotCalc.gms dosyası silinemiyor")
        Lang.Add("PanelPlus.New.NotDetected", "algılanmadı")
        Lang.Add("PanelPlus.New.User", "Kullanıcı:")
        Lang.Add("PanelPlus.New.Change", "Değiştir")
        Lang.Add("PanelPlus.New.PlotCalcIsInstalled", "PlotCalc yüklü")
        Lang.Add("PanelPlus.New.ChangeVersionQuation", "PlotCalc yüklü, ancak sürüm bununla eşleşmiyor. Değiştirilsin mi?")
        Lang.Add("Label6", "Yeni bir kullanıcı eklediyseniz veya bir grafik düzenleyici yüklediyseniz ve hiç çalıştırmadıysanız, grafik düzenleyiciyi algılayabilmek için en az bir çalıştırma yapın ve yükleyiciyi yeniden yükleyin")
        Lang.Add("InstallForm.Button1.Text", "OK")

        ' Same warn-only count check against Capacity.
        If Lang.Count <> Capacity Then MsgBox("Capacity указан неверно (" & Lang.Count & ")")
    End Sub

    ''' <summary>
    ''' Rebuilds Lang with the Indonesian texts, followed by the count check.
    ''' </summary>
    Public Shared Sub ID()
        Lang = New Dictionary(Of String, String)(Capacity)
        Lang.Add("Label7", "Pilih editor grafis dan pengguna untuk menginstal/menghapus instalan PlotCalc")
        Lang.Add("Label8", "Bahasa:")
        Lang.Add("InstallForm.Text", "PlotCalc Instal / Copot")
        Lang.Add("Label9", "Untuk PlotCalc wajib memiliki VBA yang sudah terinstal sebelumnya. Untuk mengecek keberadaan VBA di editor grafis Anda, tekan ALT+F11 - editor VBA akan terbuka, jika editor tidak terbuka, mulai Setup dan instal VBA, maka PlotCalc akan bekerja")
        Lang.Add("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert", "Tidak bisa mendapatkan daftar pengguna dalam sistem")
        Lang.Add("Button2.button2_Click.PlotCalcIsChangedSuccess", "PlotCalc berhasil diganti :)")
        Lang.Add("Button2.button2_Click.MsgBox.NotReplaceAllertGMS", "Tidak dapat mengganti file PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert", "Tidak dapat mengubah registri sistem")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert", "Tidak dapat menulis file PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled", "PlotCalc berhasil diinstal :)")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted", "PlotCalc dihapus")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation", "Menghapus pengaturan pengguna untuk PlotCalc?")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert", "Tidak dapat menghapus plotcalc_userdata.bin")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert", "Tidak bisa menghapus file PlotCalc.gms")
        Lang.Add("PanelPlus.New.NotDetected", "tidak terdeteksi")
        Lang.Add("PanelPlus.New.User", "Pengguna:")
        Lang.Add("PanelPlus.New.Change", "Ganti")
        Lang.Add("PanelPlus.New.PlotCalcIsInstalled", "PlotCalc terinstal")
        Lang.Add("PanelPlus.New.ChangeVersionQuation", "PlotCalc terinstal, tetapi versinya tidak cocok dengan yang ini. Ganti?")
        Lang.Add("Label6", "Jika Anda baru saja menambahkan pengguna baru atau menginstal sebuah editor grafis dan belum pernah menjalankannya, lakukan setidaknya satu kali dan muat ulang penginstal untuk dapat mendeteksi editor grafis tersebut")
        Lang.Add("InstallForm.Button1.Text", "OK")

        ' Warn-only count check. Lang keeps these texts even when the count differs.
        If Lang.Count <> Capacity Then MsgBox("Capacity указан неверно (" & Lang.Count & ")")
    End Sub

    ''' <summary>
    ''' Rebuilds Lang with the Arabic texts. Only the strings change: RefreshLang sets control Text
    ''' values and never touches right-to-left settings, so the form keeps its existing layout
    ''' direction.
    ''' </summary>
    Public Shared Sub AR()
        Lang = New Dictionary(Of String, String)(Capacity)
        Lang.Add("Label7", "حدد محرر الرسومات والمستخدم لتثبيت / إلغاء تثبيت PlotCalc")
        Lang.Add("Label8", "لغة:")
        Lang.Add("InstallForm.Text", "تثبيت / إلغاء تثبيت PlotCalc")
        Lang.Add("Label9", "لكي يعمل PlotCalc ، يلزم وجود إعداد مسبق إلزامي لـ VBA ، للتحقق من VBA في محرر الرسومات الخاص بك ، اضغط على ALT + F11 - يجب فتح محرر VBA ، إذا لم يفتح المحرر ، قم بتشغيل الإعداد وتثبيت VBA ، وبعد ذلك سيعمل PlotCalc")
        Lang.Add("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert", "تعذر الحصول على قائمة المستخدمين في النظام")
        Lang.Add("Button2.button2_Click.PlotCalcIsChangedSuccess", "تم استبدال PlotCalc بنجاح :)")
        Lang.Add("Button2.button2_Click.MsgBox.NotReplaceAllertGMS", "تعذر استبدال ملف PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert", "غير قادر على إجراء تغييرات على سجل النظام")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert", "غير قادر على كتابة ملف PlotCalc.gms")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled", "تم تثبيت PlotCalc بنجاح :)")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted", "تمت إزالة PlotCalc")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation", "حذف تفضيلات المستخدم لـ PlotCalc؟")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert", "تعذر حذف ملف plotcalc_userdata.bin")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert", "تعذر حذف ملف PlotCalc.gms")
        Lang.Add("PanelPlus.New.NotDetected", "غير معثور عليه")
        Lang.Add("PanelPlus.New.User", "مستخدم:")
        Lang.Add("PanelPlus.New.Change", "يستبدل")
        Lang.Add("PanelPlus.New.PlotCalcIsInstalled", "تم تثبيت PlotCalc")
        Lang.Add("PanelPlus.New.ChangeVersionQuation", "تم تثبيت PlotCalc ، لكن الإصدار لا يتطابق مع هذا الإصدار. يستبدل؟")
        Lang.Add("Label6", "إذا كنت قد أضفت للتو مستخدمًا جديدًا أو قمت بتثبيت محرر رسومي ولم تقم بتشغيله مطلقًا ، فقم بتشغيله مرة واحدة على الأقل وأعد تحميل المثبت لتتمكن من اكتشاف المحرر الرسومي")
        ' Button1's caption for this language, read by RefreshLang under the same key as every
        ' other language.
        Lang.Add("InstallForm.Button1.Text", "نعم")

        ' Warn-only count check, as in the other checked language methods.
        If Lang.Count <> Capacity Then MsgBox("Capacity указан неверно (" & Lang.Count & ")")
    End Sub

    ''' <summary>
    ''' Rebuilds Lang with the Hindi texts, ending with the count check. Some values spell the
    ''' product name in Devanagari while others keep the Latin PlotCalc, so a search for the Latin
    ''' name does not find every entry of this language.
    ''' </summary>
    Public Shared Sub HI()
        Lang = New Dictionary(Of String, String)(Capacity)
        Lang.Add("Label7", "प्लॉटकैल्क को स्थापित/अनइंस्टॉल करने के लिए ग्राफिक्स संपादक और उपयोगकर्ता का चयन करें")
        Lang.Add("Label8", "भाषा:")
        Lang.Add("InstallForm.Text", "प्लॉटकैल्क इंस्टॉल/अनइंस्टॉल करें")
        Lang.Add("Label9", "PlotCalc के कार्य करने के लिए, एक अनिवार्य VBA प्रीसेट आवश्यक है, अपने ग्राफ़िक्स संपादक में VBA की जाँच करने के लिए, ALT + F11 दबाएं - VBA संपादक खुल जाना चाहिए, यदि संपादक नहीं खुलता है, तो सेटअप चलाएँ और VBA स्थापित करें, जिसके बाद PlotCalc काम करेगा")
        Lang.Add("InstallForm.LoadUserFolders.MsgBox.NoUsersListAlert", "सिस्टम में उपयोगकर्ताओं की सूची प्राप्त करने में असमर्थ")
        Lang.Add("Button2.button2_Click.PlotCalcIsChangedSuccess", "प्लॉटकैल्क सफलतापूर्वक प्रतिस्थापित :)")
        Lang.Add("Button2.button2_Click.MsgBox.NotReplaceAllertGMS", "PlotCalc.gms फ़ाइल को बदलने में असमर्थ")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.SystemRegistryAlert", "सिस्टम रजिस्ट्री में परिवर्तन करने में असमर्थ")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.MsgBox.WriteFileGMSAlert", "PlotCalc.gms फ़ाइल लिखने में असमर्थ")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcSuccessInstaled", "प्लॉटकैल्क सफलतापूर्वक स्थापित :)")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.PlotCalcDeleted", "प्लॉटकैल्क हटा दिया गया")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFileUserDataQuation", "प्लॉटकैल्क के लिए उपयोगकर्ता प्राथमिकताएं हटाएं?")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotcalc_userdata.binAlert", "plotcalc_userdata.bin फ़ाइल को हटाने में असमर्थ")
        Lang.Add("CheckBox2.CheckBox2_CheckedChanged.DeleteFilePlotCalc.gmsAlert", "PlotCalc.gms फ़ाइल को हटाने में असमर्थ")
        Lang.Add("PanelPlus.New.NotDetected", "नहीं मिला")
        Lang.Add("PanelPlus.New.User", "उपयोगकर्ता:")
        Lang.Add("PanelPlus.New.Change", "बदलना")
        Lang.Add("PanelPlus.New.PlotCalcIsInstalled", "प्लॉटकैल्क स्थापित")
        Lang.Add("PanelPlus.New.ChangeVersionQuation", "PlotCalc स्थापित है, लेकिन संस्करण इससे मेल नहीं खाता। बदलना?")
        Lang.Add("Label6", "यदि आपने अभी एक नया उपयोगकर्ता जोड़ा है या एक ग्राफिकल संपादक स्थापित किया है और इसे कभी लॉन्च नहीं किया है, कम से कम एक लॉन्च करें और ग्राफिकल संपादक का पता लगाने में सक्षम होने के लिए इंस्टॉलर को पुनः लोड करें")
        Lang.Add("InstallForm.Button1.Text", "ठीक")

        ' Last of the count checks. Each language method enforces the rule on its own dictionary
        ' only, so adding a new language method means repeating all 21 keys and, if wanted, this
        ' check.
        If Lang.Count <> Capacity Then MsgBox("Capacity указан неверно (" & Lang.Count & ")")
    End Sub

End Class
