' Supplies the interface text in French or English: each of the two Public subs writes its
' language's strings straight into controls and string fields on pForm, helpForm and loadSettings,
' and into this module's own fields. Both subs read the shared flags isUpdate and noConnexion,
' plus pForm.SiumAgentVers, at the moment they run, so those must be set before either sub is
' called. A later change to them does not rewrite text that is already assigned. Switching
' language means calling the other sub, which overwrites only what it assigns.
Imports System.Xml

Module Language
    Public moduleIsPresent As Boolean = False
    ''' <summary>
    ''' Read by French and English to pick the update label's message; it starts as False.
    ''' </summary>
    Public noConnexion As Boolean = False
    ''' <summary>
    ''' Only French fills these four; English never assigns them, so after English alone they stay
    ''' Nothing, and after French then English they keep the French text.
    ''' </summary>
    Public strInitialize As String
    Public strCheckUpdate As String
    Public strLoadingComponents As String
    Public strLoadingSettings As String

    Dim doc As XmlReader
    ''' <summary>
    ''' Read only for the first choice of update label text, where False selects the
    ''' new-version-available message.
    ''' </summary>
    Public isUpdate As Boolean
    Public LbChocoWingetNbrWAIT As String

    ''' <summary>
    ''' Assigns fewer items than English: the window title, button captions and advanced-settings
    ''' labels are left untouched here.
    ''' </summary>
    Public Sub French()
        strInitialize = "Initialisation"
        strCheckUpdate = "Vérification des mises à jour"
        strLoadingComponents = "Chargement des composants"
        strLoadingSettings = "Chargement des paramètres"
        ' The update label can be assigned up to three times, and the last applicable assignment
        ' wins. With noConnexion False, the later pack-up-to-date line replaces whichever isUpdate
        ' message was set. With noConnexion True, that later line is skipped and the no-connection
        ' text remains.
        If isUpdate = False Then pForm.tCtrlSettings2Update_lblUpdate.Text = "Une nouvelle version de Softs'Ium est disponible !"
        If isUpdate = True Then pForm.tCtrlSettings2Update_lblUpdate.Text = "Softs'Ium est à jour"
        If noConnexion = True Then pForm.tCtrlSettings2Update_lblUpdate.Text = "Aucune connexion internet disponible." & vbNewLine & "Nouvelle vérification au prochain démarrage."
        pForm.LabelMajDispo = "mises à jour sont disponibles pour téléchargement"
        ' The agent version is joined into the string now, so the message keeps whatever
        ' SiumAgentVers held at call time.
        pForm.LabelSiumReboot = "Agent Softs'Ium Update " & pForm.SiumAgentVers & " : Un redémarrage de Softs'Ium Update sera requis."
        loadSettings.InfoWingetUpdObs = "Vers. de Winget obsolète ou introuvable. Il est préférable de la mettre à jour : Microsoft Store > Téléchargez les mises à jour."
        pForm.LabelSiumInstallApps = "Installation des mises à jour..."
        pForm.LabelSiumVerif = "Vérification des serveurs de téléchargement... "
        pForm.LabelInfoboxSiumPlus = "Maintenant, pour installer les paquets facultatifs, retournez sur l'onglet Softs'Ium et cliquez sur Installer."
        If noConnexion = False Then pForm.tCtrlSettings2Update_lblUpdate.Text = "Le Pack Softs'Ium est à jour"
        loadSettings.WarningReset = "Attention, toutes les applications du pack Softs'Ium seront réinstallées. Les paquets optionnels seront SUPPRIMES aussi. Attention pour Keepass (si vous avez configuré la BDD dans le dossier de l'app, les données seront perdues !). Les paramètres de certaines apps seront aussi reconfigurées."
        ' These go into Tag rather than Text, so these two lines do not change what the labels
        ' display.
        pForm.tCtrlSettings2Update_lblTime.Tag = "Temps restant - "
        pForm.tCtrlSettings2Update_lblProgression.Tag = " sur "
        helpForm.tCtrlSettings1About_lblConception.Text = "Conception et réalisation"
        helpForm.tCtrlSettings1About_lblParticipation.Text = "Participation au développement et thème"
        helpForm.tCtrlSettings1About_lnkDonate.Text = "Faire un don"
        helpForm.tCtrlSettings1About_lblLannorelAbout.Text = "Softs'Ium Update permet de mettre à jour le Pack d'outils Softs'Ium," & vbNewLine & "CCleaner, Notepad++ etc..."
        ' This is a plain string field, not a control, so assigning it does not by itself change
        ' anything on screen.
        LbChocoWingetNbrWAIT = "Recherche de mises à jour. Veuillez patienter..."
    End Sub

    Public Sub English()
        pForm.Text = "Softs'Ium Update: To install updates"
        ' The same precedence as in French applies: the noConnexion checks that follow decide the
        ' final text.
        If isUpdate = False Then pForm.tCtrlSettings2Update_lblUpdate.Text = "A new version of Softs'Ium is available!"
        If isUpdate = True Then pForm.tCtrlSettings2Update_lblUpdate.Text = "You are using the latest version of Deployment Ium Kit"
        If noConnexion = True Then pForm.tCtrlSettings2Update_lblUpdate.Text = "No internet connection available." & vbNewLine & "New check at next startup."
        pForm.LabelMajDispo = "updates are available for download"
        pForm.BtnRefresh.Text = "Refresh"
        pForm.BtnSettings.Text = "Settings"
        pForm.LabelSiumReboot = "Agent Softs'Ium Update " & pForm.SiumAgentVers & ": A restart of Softs'Ium Update will be required."
        loadSettings.InfoWingetUpdObs = "Winget version outdated or not found. It is better to update it: Microsoft Store > Download updates."
        pForm.LabelSiumInstallApps = "Installing updates..."
        pForm.BtnInstallSium.Text = "Install"
        pForm.BtnAddOptPckSium.Text = "Add"
        pForm.BtnInstallApps.Text = "Install"
        pForm.LbGestPack.Text = "Package manager:"
        pForm.BtnDetails.Text = "Details ▼"
        pForm.LabelSiumVerif = "Checking download servers... "
        pForm.LabelInfoboxSiumPlus = "Now, to install the optional packages, go back to the Softs'Ium tab and click Install."
        If noConnexion = False Then pForm.tCtrlSettings2Update_lblUpdate.Text = "The Softs'ium Pack is up to date"
        pForm.LbAutoClose.Text = "Exit automatically" & vbNewLine & "after update"
        loadSettings.WarningReset = "Attention, all the applications of the Softs'Ium pack will be reinstalled. Optional packages will be REMOVED as well. Attention for Keepass (if you have configured the database in the app folder, the data will be lost!). The settings of some apps will also be reconfigured."
        pForm.tCtrlSettings2Update_lblTime.Tag = "Time left - "
        pForm.tCtrlSettings2Update_lblProgression.Tag = " of "
        helpForm.GrpAdvancedSett.Text = "Advanced settings"
        helpForm.LbInclure.Text = "Also include:"
        helpForm.LbReset.Text = "Reset:"
        helpForm.CkResetVer.Text = "Reset Softs'Ium Update, CCleaner, HwInfo and Open++ settings." & vbNewLine & "Softs'Ium apps will be offered for reinstallation."
        pForm.LbOptional.Text = "Add optional packages"
        ' Begins with a space, so any text placed in front of it needs no separator.
        pForm.AddSucess = " has been added to the list of available updates."
        helpForm.tCtrlSettings1About_lblConception.Text = "Project design"
        helpForm.tCtrlSettings1About_lblParticipation.Text = "Participation and theme"
        helpForm.tCtrlSettings1About_lbMonthlyUpd.Text = "Monthly Update"
        helpForm.tCtrlSettings1About_lnkDonate.Text = "Donate"
        helpForm.tCtrlSettings1About_lblLannorelAbout.Text = "Softs'Ium Update allows you to update the Toolkit Softs'Ium," & vbNewLine & "CCleaner, Notepad++ etc..."
        LbChocoWingetNbrWAIT = "Checking for updates. Please wait..."
    End Sub
End Module
