''' <summary>
''' Holds the interface text. French writes the built-in strings, and Other overlays them from an
''' XML file. Both write straight into the controls rather than keeping copies, except for the four
''' startup strings.
''' </summary>
Module Language
#Region " Variables "

    'Ensemble des tags possible dans un fichier XML de langue
    'Traces Dans le Main
    Public strInitialize As String
    ''' <summary>
    ''' These startup strings are plain fields rather than control text, so they keep their value
    ''' for any code that reads them later. They have no initializer and hold Nothing until French
    ''' or Other assigns them. Other leaves a field untouched when its tag is absent, so if French
    ''' never ran, a missing tag leaves that field Nothing.
    ''' </summary>
    Public strCheckUpdate As String
    Public strLoadingComponents As String
    Public strLoadingSettings As String

    ''' <summary>
    ''' Shared by every call to Other. Each call replaces it with a new reader on the given path.
    ''' </summary>
    Dim doc As Xml.XmlTextReader


    ' Variables diverses.
    Public moduleIsPresent As Boolean = False
    ''' <summary>
    ''' moduleIsPresent and noConnexion start False, and isUpdate starts False because it has no
    ''' initializer, so by default French shows the update-available text. This module only reads
    ''' the three flags and never writes them. French and Other test them at the moment they run, so
    ''' callers must set them first. Example: setting moduleIsPresent to True after French keeps the
    ''' "Aucun module" text until French or Other runs again.
    ''' </summary>
    Public noConnexion As Boolean = False
    ''' <summary>
    ''' When isUpdate is True, the label says the latest version is in use. When it is False, the
    ''' label shows the update-available message.
    ''' </summary>
    Public isUpdate As Boolean

#End Region

    ''' <summary>
    ''' Writes the built-in French text to every control it covers and never reads a file. It
    ''' overwrites anything a language file has set, so calling it after Other brings the French
    ''' text back.
    ''' </summary>
    Sub French() ' Toute la lanque française se trouve ici.

        ' Each line in French is a standalone assignment, so the order can change with two
        ' exceptions. The donate-link placement reads lnkDonate.Width and must stay after that
        ' link's Text is set. The noConnexion test must stay after the two isUpdate tests so that
        ' its message wins.
        strInitialize = "Démarrage en cours"
        strCheckUpdate = "Vérification des mises à jour"
        strLoadingComponents = "Chargement des composants"
        strLoadingSettings = "Chargement des paramètres"

        ' Main
        ' mForm
        mForm.mFormTheme_ToolStripStatusLabel.Text = "Bienvenue !" & vbCrLf & "Survolez les divers éléments pour avoir accès à une description rapide"
        ' Controls are reached through mForm members whose names carry a prefix such as
        ' mFormTheme_. Most of Other's tag names drop that prefix, so this label is filled from a
        ' lblNext element.
        mForm.mFormTheme_lblNext.Text = "Vous êtes sur le point d'installer Deployment Ium Kit"
        mForm.mFormTheme_chkCreateRestorePoint.Text = "Créer un point de Restauration système"
        ' Tag holds the longer description and Text the short label. Line breaks inside a
        ' description are written with vbCrLf.
        mForm.mFormTheme_chkCreateRestorePoint.Tag = "Créer un point de Restauration Système avant l'installation."
        ' This checkbox belongs to the expert-mode settings but is set here among the main-form
        ' controls. Other reads its chkNoLogLANNOREL and chkNoLogLANNOREL.Tag elements at the end
        ' of its loop. Its position in either procedure does not change the result.
        mForm.tCtrlSettings4ExpertMode_chkNoLogLANNOREL.Text = "Ne pas conserver le log LANNOREL (system32)"
        mForm.tCtrlSettings4ExpertMode_chkNoLogLANNOREL.Tag = "Ne pas conserver le log LANNOREL : Le fichier LANNOREL.log ne sera pas créé dans 'Windows\System32'" & vbCrLf & "Le log sert à afficher les tâches accomplies."
        ' The arrow is kept outside the translatable text, and Other adds it the same way.
        mForm.mFormTheme_grpEndOperations.Text = "↘ " & "Fin des opérations"
        ' The Tag below joins three lines with two vbCrLf. A language file must write its own line
        ' breaks inside the chkUACOn.Tag element, because Other takes the element content as
        ' written.
        mForm.mFormTheme_chkUACOn.Text = "Réactiver Contrôle de compte utilisateur (UAC)"
        mForm.mFormTheme_chkUACOn.Tag = "Réactiver Contrôle de compte utilisateur (UAC) : Au lancement, LANNOREL le désactive pour pouvoir modifier le" & vbCrLf & "système sans être interrompu avec plusieurs messages de sécurité." & vbCrLf & "Cette fonction permet de rétablir l'UAC une fois LANNOREL utilisé."
        ' The three end-of-operation radio buttons get Text only and no Tag, both here and in
        ' Other.
        mForm.mFormTheme_rdbShutdown.Text = "Arrêter automatiquement l'ordinateur"
        mForm.mFormTheme_rdbReboot.Text = "Redémarrer automatiquement l'ordinateur"
        mForm.mFormTheme_rdbShowMessage.Text = "Afficher un message"
        mForm.mFormTheme_btnInstall.Text = "Lancer l'installation"
        ' The markers around the second line of this Tag are literal characters shown as they are,
        ' not a format code.
        mForm.mFormTheme_btnInstall.Tag = "Une fois que vous avez fini de selectionner les composants à installer, cliquez sur ce bouton." & vbCrLf & "/!\ Pensez à vérifier la sélection dans chaque onglet /!\"
        mForm.mFormTheme_lblQuestion.Text = "Que voulez-vous faire ?"
        mForm.mFormTheme_btnReboot.Text = "Redémarrer"
        mForm.mFormTheme_btnShutdown.Text = "Arrêter"
        ' Each toolbar entry from tbarSelections to tbarToolsProgrammes has an Other tag that is
        ' its name without the mFormTheme_ prefix.
        mForm.mFormTheme_tbarSelections.Text = "Sélections"
        mForm.mFormTheme_tbarSelectionsDefaut.Text = "Défaut"
        mForm.mFormTheme_tbarSelectionsCustom.Text = "Importer sélections personalisées"
        mForm.mFormTheme_tbarSelectionsSelectAll.Text = "Sélectionner tout"
        mForm.mFormTheme_tbarSelectionsClearAll.Text = "Effacer tout"
        mForm.mFormTheme_tbarTools.Text = "Outils"
        mForm.mFormTheme_tbarToolsProgrammes.Text = "Programmes et fonctionnalités"
        ' tCtrlMain1General
        mForm.tCtrlMain1General.Text = "Général"
        ' The tab page carries a Tag as well as its Text. Other reads tCtrlMain1General for the
        ' Text but has no tCtrlMain1General.Tag test, so this hover text stays in French whatever
        ' file is loaded.
        mForm.tCtrlMain1General.Tag = "Survolez les divers éléments pour avoir accès à une description rapide"
        mForm.tCtrlMain1General_lblHome.Text = "Cochez les composants des divers onglets"
        mForm.tCtrlMain1General_chkSoftsIum.Text = "Utilitaires portables + WITweaker"
        mForm.tCtrlMain1General_chkSoftsIum.Tag = "Pack Softs'Ium : Comprend les utilitaires portables, ainsi que le menu contextuel Open++"
        mForm.tCtrlMain1General_chkOpenPlusPlus.Text = "Activer l'extension du Shell Open++"
        mForm.tCtrlMain1General_chkOpenPlusPlus.Tag = "Open++ : Active l'extension Open++ dans le menu contextuel du Shell Windows."
        mForm.tCtrlMain1General_chkICC.Text = "Activer Ium Control Center"
        mForm.tCtrlMain1General_chkICC.Tag = "Activer Ium Control Center : Se place dans la zone de notification permettant de contrôler rapidement :" & vbCrLf & "- Windows Defender (Antivirus et Centre de sécurité)" & vbCrLf & "- Windows Update et ses services associés." & vbCrLf & "Utilise 'Windows Defender Control' et 'Windows Update Blocker' de Sordum." & vbCrLf & "Si activé, Ium Control Center se lancera à chaque démarrage."
        mForm.tCtrlMain1General_chkNPP.Text = "Installer Notepad++"
        mForm.tCtrlMain1General_chkNPP.Tag = "Installer Notepad++ : Installe Notepad++ (x86)." & vbCrLf & "Il sera maintenu à jour par le biais de Softs'Ium Update, si vous avez choisi d'installer 'Utilitaires portables'."
        ' pbxWarning gets only a Tag, here and in Other. No Text is assigned to it.
        mForm.tCtrlMain1General_pbxWarning.Tag = "Pack Softs'Ium :  Composant déja installé. Il sera mis à jour."
        ' chkTweaksIum and chkCustomReg receive only Tags, both here and in Other, so their Text
        ' stays whatever the control already had.
        mForm.tCtrlMain1General_chkTweaksIum.Tag = "Tweaks LANNOREL : Applique les Tweaks LANNOREL, les modifications sont aussi effectuées pour le profil par défaut."
        mForm.tCtrlMain1General_chkCustomReg.Tag = "Custom Reg : Permet de prendre en charge vos tweaks registre, avant tout vous devez personnaliser le fichier" & vbCrLf & "'custom.reg' qui se trouve dans 'composants\reg\custom.reg'."
        ' Each service radio button below pairs a short Text with a longer Tag. Other reads them
        ' as two separate elements, so a file that translates only one of the pair leaves the
        ' other in French.
        mForm.tCtrlMain1General_grpServices.Text = "Services Windows"
        mForm.tCtrlMain1General_rdbServicesNone.Text = "Ne rien désactiver"
        mForm.tCtrlMain1General_rdbServicesNone.Tag = "Aucune désactivation : Aucun service ne sera désactivé." & vbCrLf & "Chargés et exécutés au démarrage de Windows, les services sont des programmes qui" & vbCrLf & "fonctionnent en arrière plan et qui offrent certaines fonctionnalités plus au moins utiles..."
        mForm.tCtrlMain1General_rdbServicesMinimum.Text = "Désactivation Minimum"
        mForm.tCtrlMain1General_rdbServicesMinimum.Tag = "Minimum : Registre à distance; Service rapport d'erreurs; Windows Search (sauf sur W10)."
        mForm.tCtrlMain1General_rdbServicesPrudence.Text = "Désactivation Prudence"
        mForm.tCtrlMain1General_rdbServicesPrudence.Tag = "Prudence : Carte à puce; Client de suivi de lien distribué; Défragmenteur de disque; Fichiers Hors Connexion;" & vbCrLf & "NetF x64; Partage connexion internet; Registre à distance; Rout et accès distant; Chiffrement de lecteur Bitlocker;" & vbCrLf & "Assistant compatibilité des programmes; Partage de ports; Rapport d'erreur; Stratégie de diagnostics;" & vbCrLf & "Windows Search (sauf sur W10)."
        mForm.tCtrlMain1General_rdbServicesMaximum.Text = "Désactivation Maximum"
        mForm.tCtrlMain1General_rdbServicesMaximum.Tag = "Maximum : Attention pour utilisateurs avertis ! (sauf Windows Search sur W10)"
        mForm.tCtrlMain1General_grpShortcuts.Text = "Raccourcis"
        mForm.tCtrlMain1General_chkThisPCContextMenu.Text = "Liens Ce PC"
        mForm.tCtrlMain1General_chkThisPCContextMenu.Tag = "Liens Ce PC : Ajoute plusieurs liens au clic droit sur 'Ce PC', tel que Registre, Programmes et fonctionnalités," & vbCrLf & "Recherche..."
        mForm.tCtrlMain1General_chkTakeOwnerShip.Text = "Prendre le contrôle"
        mForm.tCtrlMain1General_chkTakeOwnerShip.Tag = "Prendre le contrôle : Ajoute 'Prendre le contrôle' au clic droit des fichiers et dossiers, permet d'avoir toutes les" & vbCrLf & "autorisations."
        mForm.tCtrlMain1General_chkControlPanel.Text = "Items Panneau de configuration"
        mForm.tCtrlMain1General_chkControlPanel.Tag = "Items Panneau de configuration : Ajoute plusieurs raccourcis" & vbCrLf & ":: 'Connexion réseau' (style Windows XP), 'Gestion des comptes utilisateurs' (style Windows 2000)."
        mForm.tCtrlMain1General_chkPowerMenu.Text = "Power Menu (bureau)"
        mForm.tCtrlMain1General_chkPowerMenu.Tag = "Power Menu (bureau) : Ajoute un sous-menu 'Arrêter' au clic droit sur le bureau avec plusieurs options, tel que" & vbCrLf & "Arrêter, Redémarrer, Fermer la session..."
        ' tCtrlMain2Composants
        mForm.tCtrlMain2Composants.Text = "Composants"
        ' This tab's Tag is set only here. Other has no tCtrlMain2Composants.Tag test, so a
        ' language file cannot change it.
        mForm.tCtrlMain2Composants.Tag = "Activer ou désactiver les composants de votre choix." & vbCrLf & "Attention certains composants peuvent être nécessaires pour certains logiciels !" & vbCrLf & "Sur les versions 'N' Media Center et Windows Media Player ne peuvent pas être activés/désactivés," & vbCrLf & "mais téléchargés."
        ' Each On/Off checkbox pair in this tab gets the same two words. Other reads each checkbox
        ' through its own element (chkGadgetsOn, chkGadgetsOff and so on), so a file cannot
        ' translate the pair once for all.
        mForm.tCtrlMain2Composants_grpGadgets.Text = "Gadgets de bureau"
        mForm.tCtrlMain2Composants_chkGadgetsOn.Text = "Activer"
        mForm.tCtrlMain2Composants_chkGadgetsOff.Text = "Désactiver"
        mForm.tCtrlMain2Composants_grpGames.Text = "Jeux Windows"
        mForm.tCtrlMain2Composants_chkGamesOn.Text = "Activer"
        mForm.tCtrlMain2Composants_chkGamesOff.Text = "Désactiver"
        ' TabletPC, WMC and WMP have no group-box title set in either procedure. Only their
        ' checkboxes are set.
        mForm.tCtrlMain2Composants_chkTabletPCOn.Text = "Activer"
        mForm.tCtrlMain2Composants_chkTabletPCOff.Text = "Désactiver"
        mForm.tCtrlMain2Composants_chkWMCOn.Text = "Activer"
        mForm.tCtrlMain2Composants_chkWMCOff.Text = "Désactiver"
        mForm.tCtrlMain2Composants_chkWMPOn.Text = "Activer"
        mForm.tCtrlMain2Composants_chkWMPOff.Text = "Désactiver"
        ' tCtrlMain3Fonctions 
        mForm.tCtrlMain3Fonctions.Text = "Fonctions"
        mForm.tCtrlMain3Fonctions_chkPrefetchOff.Text = "Désactiver Prefetcher"
        mForm.tCtrlMain3Fonctions_chkPrefetchOff.Tag = "Désactiver Prefetcher : Le Prefetch consiste à répertorier les logiciels que vous lancez le plus souvent de façon à" & vbCrLf & "optimiser leur positionnement sur le disque et donc à accélérer leur lancement." & vbCrLf & "Cette fonction n'est d'aucune utilité avec les SSD."
        mForm.tCtrlMain3Fonctions_chkSuperfetchOff.Text = "Désactiver SuperFetch"
        mForm.tCtrlMain3Fonctions_chkSuperfetchOff.Tag = "Désactiver SuperFetch : Le SuperFetch est un algorithme qui charge automatiquement en mémoire les" & vbCrLf & "programmes utilisés le plus couramment afin de permettre d'y accéder plus rapidement. Or cet algorithme écrit" & vbCrLf & "constamment au même endroit sur votre SSD et n'apporte pas d'améliorations. Vous devriez donc le désactiver."
        ' pbxInfoSSD, like pbxWarning, gets only a Tag. Other reads it from pbxInfoSSD.Tag.
        mForm.tCtrlMain3Fonctions_pbxInfoSSD.Tag = "Spécial SSD : Il est conseillé de désactiver toutes les fonctions de cette section en cas d'utilisation d'un SSD." & vbCrLf & "Il est aussi recommandé d'utiliser Minimum ou Prudence dans la sélection des Services pour la désactivation de" & vbCrLf & "Windows Search."
        mForm.tCtrlMain3Fonctions_grpFonctionnalites.Text = "Fonctionnalités"
        mForm.tCtrlMain3Fonctions_chkCortanaOff.Text = "Désactiver Cortana"
        mForm.tCtrlMain3Fonctions_chkCortanaOff.Tag = "Désactiver Cortana : Désactive l'assistant de Windows 10. Réactivable avec Windows Ium Tweaker."
        mForm.tCtrlMain3Fonctions_chkOneDriveOff.Text = "Désinstaller OneDrive"
        mForm.tCtrlMain3Fonctions_chkOneDriveOff.Tag = "Désinstaller OneDrive : Espace de stockage en ligne (Cloud) de Microsoft."
        mForm.tCtrlMain3Fonctions_chkStartOpFeatures.Text = "Ouvrir fonctionnalités facultatives"
        mForm.tCtrlMain3Fonctions_chkStartOpFeatures.Tag = "Ouvrir fonctionnalités facultatives : Ouvre les fonctionalités facultatives au prochain démarrage."
        mForm.tCtrlMain3Fonctions_grpExtensions.Text = "Extensions par défaut"
        mForm.tCtrlMain3Fonctions_chkVisionneuseOn.Text = "Images : Visionneuse de photos Windows"
        mForm.tCtrlMain3Fonctions_chkVisionneuseOn.Tag = "Images : Visionneuse de photos Windows : Réactive la Visionneuse de photos classique."
        mForm.tCtrlMain3Fonctions_grpSecurite.Text = "Sécurité"
        mForm.tCtrlMain3Fonctions_chkStripMyRightsOn.Text = "Ajouter StripMyRight"
        mForm.tCtrlMain3Fonctions_chkStripMyRightsOn.Tag = "Ajouter StripMyRight : Ajoute 'Exéctuer en tant qu'utilisateur limité' au clic droit des fichiers éxécutables." & vbCrLf & "Si vous avez un fichier/programme que vous jugez peu sûr, utilisez cette fonction, de cette manière il sera" & vbCrLf & "impossible de modifier le système."
        mForm.tCtrlMain3Fonctions_chkActionCenterOff.Text = "Désactiver le Centre de maintenance"
        mForm.tCtrlMain3Fonctions_chkActionCenterOff.Tag = "Désactiver le Centre de maintenance : Le Centre de maintenance regroupe les messages provenant " & vbCrLf & "des fonctionnalités de sécurité (antivirus...) et de maintenance Windows."
        mForm.tCtrlMain3Fonctions_chkWinDefOff.Text = "Désactiver Windows Defender"
        mForm.tCtrlMain3Fonctions_chkWinDefOff.Tag = "Désactiver Windows Defender : Sur Windows 7, Windows Defender est un anti-spyware, sur Windows 8.1 et 10" & vbCrLf & "c'est un véritable antivirus." & vbCrLf & "Si vous comptez installer un logiciel tiers, désactivez-le."
        mForm.tCtrlMain3Fonctions_chkEnableScPowerShell.Text = "Autoriser scripts PowerShell"
        mForm.tCtrlMain3Fonctions_chkEnableScPowerShell.Tag = "Autoriser scripts PowerShell : Autoriser l'éxécution de scripts PowerShell."
        mForm.tCtrlMain3Fonctions_grpTelemetrie.Text = "Confidentialité"
        mForm.tCtrlMain3Fonctions_chkDiagnosticOff.Text = "Désactiver le Suivi des diagnostics"
        mForm.tCtrlMain3Fonctions_chkDiagnosticOff.Tag = "Désactiver le Suivi des diagnostics : consultez le fichier \bin\telem-Windows.cmd pour voir les modifications" & vbCrLf & "effectuées." & vbCrLf & "Cochez 'Telemetry-Windows' dans 'Autres', 'Fichiers Hosts' pour plus d'efficacité."
        mForm.tCtrlMain3Fonctions_chkBrowserChoiceOff.Text = "Ne pas afficher Choix de navigateur"
        mForm.tCtrlMain3Fonctions_chkBrowserChoiceOff.Tag = "Ne pas afficher Choix de navigateur : Désactive le Ballot Screen."
        mForm.tCtrlMain3Fonctions_chkConfidOff.Text = "Paramètres confidentialités recommandés"
        mForm.tCtrlMain3Fonctions_chkConfidOff.Tag = "Paramètres confidentialités recommandés par LANNOREL : " & vbCrLf & "Caméra, Microphone, Localisation... Configurable dans 'Paramètres du PC', 'Confidentialité'. " & vbCrLf & "Inclut LANNOREL Assist Desktop, cet outil permet d'assister la configuration pour les futurs comptes d'utilisateurs."
        mForm.tCtrlMain3Fonctions_grpTelemetrieOther.Text = "Télémétrie autre"
        mForm.tCtrlMain3Fonctions_chkTelemNvidia.Text = "Désactiver télémétrie nVidia"
        mForm.tCtrlMain3Fonctions_chkTelemNvidia.Tag = "Désactiver télémétrie nVidia."
        mForm.tCtrlMain3Fonctions_chkTelemOffice.Text = "Désactiver télémétrie Office"
        mForm.tCtrlMain3Fonctions_chkTelemOffice.Tag = "Désactiver télémétrie Office."
        mForm.tCtrlMain3Fonctions_grpInterface.Text = "Interface"
        mForm.tCtrlMain3Fonctions_chkDesktopThemes.Text = "Thème de bureau"
        mForm.tCtrlMain3Fonctions_chkDesktopThemes.Tag = "Thèmes de bureau : " & vbCrLf & "Installe un thème de bureau comprenant un fond d'écran et un modèle de curseurs"
        ' The Text contains a vbCrLf, so the checkbox label takes two lines. A file's chkSTM11
        ' element needs its own line break for the same layout.
        mForm.tCtrlMain3Fonctions_chkSTM11.Text = "Menu démarrer W11 :" & vbCrLf & "Retirer liens vers applis tierces"
        mForm.tCtrlMain3Fonctions_chkSTM11.Tag = "Menu démarrer W11 : Retirer les liens vers le téléchargement de TikTok, Amazon et autres" & vbCrLf & "applications tierces du menu démarrer." & vbCrLf & "[Seulement pour W11 22H2+, concerne exclusivement les futures sessions utilisateurs créés]"
        'tCtrlMain4Autre
        mForm.tCtrlMain4Autre.Text = "Autre"
        ' Unlike the General and Components tabs, this tab's Tag can also come from a file,
        ' through tCtrlMain4Autre.Tag.
        mForm.tCtrlMain4Autre.Tag = "Survolez les divers éléments pour avoir accès à une description rapide"
        mForm.tCtrlMain4Autre_grpInfosOEM.Text = "Informations OEM"
        ' The Tag sits on the group box itself rather than on its two radio buttons. Other mirrors
        ' this with grpInfosOEM.Tag and gives the radio buttons Text only.
        mForm.tCtrlMain4Autre_grpInfosOEM.Tag = "Informations OEM : Ajoute la mention 'Deployment Ium Kit' dans les propriétés système."
        mForm.tCtrlMain4Autre_rdbInfosOEMOn.Text = "Activer"
        mForm.tCtrlMain4Autre_rdbInfosOEMOff.Text = "Désactiver"
        mForm.tCtrlMain4Autre_grpFichierHosts.Text = "Fichier hosts"
        mForm.tCtrlMain4Autre_grpFichierHosts.Tag = "Fichier hosts : Les fichiers hosts seront fusionnés en un dans votre système." & vbCrLf & "Les éventuels doublons seront comptabilisés une seule fois." & vbCrLf & "Note : Les entrées de votre hosts actuel seront bien entendu conservées."
        mForm.tCtrlMain4Autre_grpDL_Hosts.Text = "Télécharger un Hosts"
        ' The Tag ends in a lone vbCrLf, so the hover text has an empty final line.
        ' lblFirewallDescription below ends the same way.
        mForm.tCtrlMain4Autre_grpDL_Hosts.Tag = "Télécharger un Hosts : Il sera automatiquement ajouté dans la liste ci-dessous." & vbCrLf
        mForm.tCtrlMain4Autre_lblHostDescription.Text = "Le fichier hosts est consulté à chaque connexion à un site web." & vbCrLf & "Si un site est répertorié dans le fichier hosts, l'accès est bloqué" & vbCrLf & "si l'adresse est 127.0.0.1 (ou 0.0.0.0)."
        mForm.tCtrlMain4Autre_chkDNSOff.Text = "Désactiver le service Client DNS"
        mForm.tCtrlMain4Autre_chkDNSOff.Tag = "Si votre fichier 'hosts' est assez imposant/lourd, il est recommandé de désactiver le Service 'Client DNS'."

        ' Firewall
        mForm.tCtrlMain4Autre_grpFirewall.Text = "Configuration Pare-feu"
        mForm.tCtrlMain4Autre_grpFirewall.Tag = "Configuration Pare-feu : Exportez la configuration actuelle de votre Pare-feu afin de la déployer" & vbCrLf & "sur d'autres PC. Vous pouvez aussi importer un fichier de configuration déjà existant." & vbCrLf & "Cette fonctionnalité utilise Firewall App Blocker. Cet utilitaire utilise le Pare-feu de Windows."
        mForm.tCtrlMain4Autre_lblFirewallDescription.Text = "Autoriser/bloquer les applications facilement dans le Pare-feu" & vbCrLf & "de Windows. Fichier de config Firewall App Blocker nécessaire." & vbCrLf
        ' French sets the import button but not btnExportFW or the firewall context-menu items.
        ' Those take their text here only from Other's btnExportFW, btncmRenameFW, btncmEditFW and
        ' btncmDelFW elements.
        mForm.tCtrlMain4Autre_btnImportFW.Text = "Importer"

        ' tCtrlMain5Modules
        mForm.tCtrlMain5Modules.Text = "Modules"
        ' A file can replace this Tag through the tCtrlMain5Modules.Tag element.
        mForm.tCtrlMain5Modules.Tag = "Les modules sont des packs téléchargeables que l’on peut ajouter au LANNOREL pour le rendre plus complet." & vbCrLf & "Vous pouvez aussi créer vos propres modules, un tutoriel est disponible sur toolkit.example"
        ' Only one of these two assignments runs, and moduleIsPresent decides which text the label
        ' gets.
        If moduleIsPresent = False Then mForm.tCtrlMain5Modules_lblModules.Text = "Aucun module n'est présent dans Deployement Ium Kit"
        If moduleIsPresent = True Then mForm.tCtrlMain5Modules_lblModules.Text = "Liste des modules prêts à être installés"
        ' None of the module buttons gets a Tag, here or in Other. Only their Text is set.
        mForm.tCtrlMain5Modules_btnMikitDownload.Text = "Télécharger des modules"
        mForm.tCtrlMain5Modules_btnMikitAdd.Text = "Ajouter des modules"
        mForm.tCtrlMain5Modules_btnMikitExplore.Text = "Ouvrir l'explorateur"
        mForm.tCtrlMain5Modules_btnMikitSelectAll.Text = "Sélectionner tout"
        mForm.tCtrlMain5Modules_btnMikitRemoveAll.Text = "Supprimer tout"
        mForm.tCtrlMain5Modules_btnMikitRemove.Text = "Supprimer le module"
        ' chocolatey
        mForm.tCtrlMain4bChoco.Text = "Chocolatey"
        ' Other can replace this tab Tag through the tCtrlMain4bChoco.Tag element.
        mForm.tCtrlMain4bChoco.Tag = "Chocolatey : C'est un gestionnaire de paquets pour Windows, vous pouvez ajouter des paquets avec l'aide " & vbCrLf & "du site Chocolatey." & vbCrLf & "Plus d'informations dans le Guide."
        ' Text and Tag get the same string. Other reads only the Text of this checkbox, so after
        ' any file load its Tag keeps this French string.
        mForm.tCtrlMain4bChocolatey_chkEnableChoco.Text = "Installer Chocolatey"
        mForm.tCtrlMain4bChocolatey_chkEnableChoco.Tag = "Installer Chocolatey"
        mForm.tCtrlMain4bChoco_grpAddPck.Text = "Ajouter un paquet"
        mForm.tCtrlMain4bChoco_LbName.Text = "Nom :"
        mForm.tCtrlMain4bChoco_LbCMD.Text = "Commande :"
        mForm.tCtrlMain4bChoco_btnChocoSelectAll.Text = "Sélectionner tout"
        mForm.tCtrlMain4bChoco_btnChocosExplore.Text = "Ouvrir l'explorateur"
        mForm.tCtrlMain4bChoco_btnChocoRemove.Text = "Supprimer le paquet"
        ' tCtrlMain6Win8Apps
        mForm.tCtrlMain6Win8.Tag = "Choisissez les applications Windows 8.1 à supprimer." & vbCrLf
        ' tCtrlMain8W10Apps
        mForm.tCtrlMain8W10.Tag = "Choisissez les applications Windows à supprimer." & vbCrLf
        ' Other fills this button from an element named btnW10SelectAll, not from its control
        ' name.
        mForm.tCtrlMain8_btnSelectAll.Text = "Sélectionner tout"
        ' The text spans eight lines. The doubled vbCrLf after "l'installation." produces the
        ' empty fourth line.
        mForm.LbInfoApps.Text = "Les Modern Apps cochées" & vbCrLf & "seront supprimées pendant" & vbCrLf & "l'installation." & vbCrLf & vbCrLf & "WebExperience (Widgets)" & vbCrLf & "est retirée de la liste :" & vbCrLf & "le bouton ci-dessous" & vbCrLf & "la rajoute."
        ' Only the Tag is set. Other reads it from tCtrlMain8W10Apps_AddWebExp.Tag, the full
        ' control name plus .Tag.
        mForm.tCtrlMain8W10Apps_AddWebExp.Tag = "Ajouter à la liste 'Microsoft Client Web Experience' :" & vbCrLf & "Attention, en le cochant, la gestion des Widgets sera supprimée !"

        ' tCtrlSettings1About
        mForm.tCtrlSettings0About.Text = "À propos"
        ' The tab control is named tCtrlSettings0About, while these labels and Other's tag for the
        ' tab use tCtrlSettings1About.
        mForm.tCtrlSettings1About_lblConception.Text = "Conception et réalisation"
        mForm.tCtrlSettings1About_lblParticipation.Text = "Participation au développement et thème"
        ' With the built-in text, the translator credit labels stay hidden. Other shows them for
        ' any file whose path does not contain "english.xml".
        mForm.tCtrlSettings1About_lblTraduction.Visible = False
        mForm.tCtrlSettings1About_lblTraducteur.Visible = False
        mForm.tCtrlSettings1About_lnkDonate.Text = "Faire un don"
        mForm.tCtrlSettings1About_lblLannorelAbout.Text = "C'est une véritable boite à outils. Elle vous permet de faciliter la configuration et l'installation de" & vbCrLf & "Windows 10, 11 sur plusieurs machines."
        ' Right-aligns the donate link with a 13-pixel margin after its text is set. For example,
        ' a 600-pixel tab and a 95-pixel link give Left = 492.
        mForm.tCtrlSettings1About_lnkDonate.Left = mForm.tCtrlSettings0About.Width - 13 - mForm.tCtrlSettings1About_lnkDonate.Width

        ' tCtrlSettings2Update
        If isUpdate = False Then mForm.tCtrlSettings2Update_lblUpdate.Text = "Mise à jour disponible, cliquez sur mettre à jour"
        ' The isUpdate tests come before the noConnexion test, so with no connection that message
        ' replaces either update text. Example: with isUpdate True and noConnexion True, the label
        ' ends on "Aucune connexion internet disponible." French never changes
        ' lnkGetUpdate.Visible, whereas Other hides the link when noConnexion is True.
        If isUpdate = True Then mForm.tCtrlSettings2Update_lblUpdate.Text = "Vous utilisez la dernière version de Deployment Ium Kit"
        ' The trailing vbCrLf and space give the label a second line.
        If noConnexion = True Then mForm.tCtrlSettings2Update_lblUpdate.Text = "Aucune connexion internet disponible." & vbCrLf & " "
        mForm.tCtrlSettings2Update_lnkGetUpdate.Text = "Mettre à jour"
        mForm.tCtrlSettings2Update_lblInfos.Text = "Téléchargement en cours... Veuillez patienter." & vbCrLf & " "
        ' These Tags hold text fragments rather than a label's display text. The spaces at the
        ' edges of these strings are part of the value.
        mForm.tCtrlSettings2Update_lblTime.Tag = "Temps restant - "
        ' Other fills these two Tags from elements named lblTime and lblProgression, so the
        ' fragments are stored under label names even though the labels' Text is not touched.
        mForm.tCtrlSettings2Update_lblProgression.Tag = " sur "

        ' tCtrlSettings4Settings
        mForm.tCtrlSettings2Settings.Text = "Paramètres"
        ' The tab is named tCtrlSettings2Settings, but its buttons use the tCtrlSettings4Settings
        ' prefix. Other's element names use tCtrlSettings4Settings for the tab as well as the
        ' buttons.
        mForm.tCtrlSettings4Settings_btnEnableAdmin.Text = "Activer compte Admin et fermer la session"
        mForm.tCtrlSettings4Settings_btnDisableAdmin.Text = "Désactiver compte Admin"
        mForm.tCtrlSettings4Settings_btnRmLogs.Text = "Supprimer tous les Logs"

    End Sub

    ''' <summary>
    ''' Overlays the interface text with values from an XML language file. Elements are matched by
    ''' name only, at any depth, so how the file groups them has no effect. A control whose tag is
    ''' absent keeps its current text, whether that came from French or from an earlier load. An
    ''' empty element sets the text to an empty string. Malformed XML throws XmlException partway
    ''' through, and controls read before that point keep their new text.
    ''' </summary>
    Public Sub Other(xmlPath As String) ' Charge les textes depuis un fichier XML de langue

        ' Setting XmlResolver to Nothing stops the reader from fetching external DTDs or entities
        ' that the file references. A missing or unreadable path throws once the reader opens the
        ' file.
        doc = New Xml.XmlTextReader(xmlPath) With {.XmlResolver = Nothing}
        ' Each pass tests the current node against every tag below. ReadInnerXml moves the reader
        ' past the matched element's end tag, so tests further down in the same pass see the node
        ' that follows it, and the next pass tests the node it ends on (NextNode).
        Dim at As String = ""
        ' The loop runs until NextNode returns False. at starts empty and is passed to NextNode on
        ' every pass. A node whose name matches no test is skipped without error, so a file may
        ' contain extra or unknown elements. If the same element name appears twice, each read
        ' overwrites the control, and the later occurrence is what remains.
        While xmlSettings.NextNode(doc, at)

            'Traces Dans le Main
            If doc.Name = "strInitialize" Then : strInitialize = doc.ReadInnerXml : End If
            ' ReadInnerXml returns the element's content as XML. A child element nested inside a
            ' tag therefore arrives as markup text in the field or control rather than being
            ' stripped.
            If doc.Name = "strCheckUpdate" Then : strCheckUpdate = doc.ReadInnerXml : End If
            ' The tag names here are strLoadComponents and strLoadSettings, not the field names.
            ' The tag name is what a language file must use.
            If doc.Name = "strLoadComponents" Then : strLoadingComponents = doc.ReadInnerXml : End If
            If doc.Name = "strLoadSettings" Then : strLoadingSettings = doc.ReadInnerXml : End If

            ' Contrôles divers
            'Main
            ' mForm
            If doc.Name = "ToolStripStatusLabel" Then : mForm.mFormTheme_ToolStripStatusLabel.Text = doc.ReadInnerXml : End If
            If doc.Name = "lblNext" Then : mForm.mFormTheme_lblNext.Text = doc.ReadInnerXml : End If
            ' The bare element and the .Tag element for the same control are independent. A file
            ' that holds only one of them leaves the other property as French or an earlier load
            ' set it, and their order in the file does not matter.
            If doc.Name = "chkCreateRestorePoint" Then : mForm.mFormTheme_chkCreateRestorePoint.Text = doc.ReadInnerXml : End If
            ' Elements whose names end in .Tag fill the control's Tag. The bare name fills its
            ' Text.
            If doc.Name = "chkCreateRestorePoint.Tag" Then : mForm.mFormTheme_chkCreateRestorePoint.Tag = doc.ReadInnerXml : End If
            ' The arrow prefix is added in code, as in French, so a language file supplies only
            ' the words. An arrow placed in the file would appear twice.
            If doc.Name = "grpEndOperations" Then : mForm.mFormTheme_grpEndOperations.Text = "↘ " & doc.ReadInnerXml : End If
            If doc.Name = "chkUACOn" Then : mForm.mFormTheme_chkUACOn.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkUACOn.Tag" Then : mForm.mFormTheme_chkUACOn.Tag = doc.ReadInnerXml : End If
            If doc.Name = "rdbShutdown" Then : mForm.mFormTheme_rdbShutdown.Text = doc.ReadInnerXml : End If
            If doc.Name = "rdbReboot" Then : mForm.mFormTheme_rdbReboot.Text = doc.ReadInnerXml : End If
            If doc.Name = "rdbShowMessage" Then : mForm.mFormTheme_rdbShowMessage.Text = doc.ReadInnerXml : End If
            If doc.Name = "btnInstall" Then : mForm.mFormTheme_btnInstall.Text = doc.ReadInnerXml : End If
            If doc.Name = "btnInstall.Tag" Then : mForm.mFormTheme_btnInstall.Tag = doc.ReadInnerXml : End If
            If doc.Name = "lblQuestion" Then : mForm.mFormTheme_lblQuestion.Text = doc.ReadInnerXml : End If
            If doc.Name = "btnReboot" Then : mForm.mFormTheme_btnReboot.Text = doc.ReadInnerXml : End If
            If doc.Name = "btnShutdown" Then : mForm.mFormTheme_btnShutdown.Text = doc.ReadInnerXml : End If
            ' Like the other mForm-level elements above, the toolbar tags drop the mFormTheme_
            ' prefix. A file using the full control name would match nothing.
            If doc.Name = "tbarSelections" Then : mForm.mFormTheme_tbarSelections.Text = doc.ReadInnerXml : End If
            If doc.Name = "tbarSelectionsDefaut" Then : mForm.mFormTheme_tbarSelectionsDefaut.Text = doc.ReadInnerXml : End If
            If doc.Name = "tbarSelectionsCustom" Then : mForm.mFormTheme_tbarSelectionsCustom.Text = doc.ReadInnerXml : End If
            If doc.Name = "tbarSelectionsSelectAll" Then : mForm.mFormTheme_tbarSelectionsSelectAll.Text = doc.ReadInnerXml : End If
            If doc.Name = "tbarSelectionsClearAll" Then : mForm.mFormTheme_tbarSelectionsClearAll.Text = doc.ReadInnerXml : End If
            If doc.Name = "tbarTools" Then : mForm.mFormTheme_tbarTools.Text = doc.ReadInnerXml : End If
            If doc.Name = "tbarToolsProgrammes" Then : mForm.mFormTheme_tbarToolsProgrammes.Text = doc.ReadInnerXml : End If
            ' tCtrlMain1General
            If doc.Name = "tCtrlMain1General" Then : mForm.tCtrlMain1General.Text = doc.ReadInnerXml : End If
            ' Elements for this tab drop the tCtrlMain1General_ prefix. The tab page itself is
            ' matched by its full name, tCtrlMain1General.
            If doc.Name = "lblHome" Then : mForm.tCtrlMain1General_lblHome.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkSoftsIum" Then : mForm.tCtrlMain1General_chkSoftsIum.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkSoftsIum.Tag" Then : mForm.tCtrlMain1General_chkSoftsIum.Tag = doc.ReadInnerXml : End If
            If doc.Name = "chkOpenPlusPlus" Then : mForm.tCtrlMain1General_chkOpenPlusPlus.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkOpenPlusPlus.Tag" Then : mForm.tCtrlMain1General_chkOpenPlusPlus.Tag = doc.ReadInnerXml : End If
            If doc.Name = "chkICC" Then : mForm.tCtrlMain1General_chkICC.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkICC.Tag" Then : mForm.tCtrlMain1General_chkICC.Tag = doc.ReadInnerXml : End If
            If doc.Name = "chkNPP" Then : mForm.tCtrlMain1General_chkNPP.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkNPP.Tag" Then : mForm.tCtrlMain1General_chkNPP.Tag = doc.ReadInnerXml : End If
            ' This control has only a .Tag test, so a bare pbxWarning element is ignored. The same
            ' holds for chkTweaksIum and chkCustomReg below.
            If doc.Name = "pbxWarning.Tag" Then : mForm.tCtrlMain1General_pbxWarning.Tag = doc.ReadInnerXml : End If
            If doc.Name = "chkTweaksIum.Tag" Then : mForm.tCtrlMain1General_chkTweaksIum.Tag = doc.ReadInnerXml : End If
            If doc.Name = "chkCustomReg.Tag" Then : mForm.tCtrlMain1General_chkCustomReg.Tag = doc.ReadInnerXml : End If
            If doc.Name = "grpServices" Then : mForm.tCtrlMain1General_grpServices.Text = doc.ReadInnerXml : End If
            ' Each service option is read through two elements: the bare name for the radio
            ' button's Text and name.Tag for its hover text.
            If doc.Name = "rdbServicesNone" Then : mForm.tCtrlMain1General_rdbServicesNone.Text = doc.ReadInnerXml : End If
            If doc.Name = "rdbServicesNone.Tag" Then : mForm.tCtrlMain1General_rdbServicesNone.Tag = doc.ReadInnerXml : End If
            If doc.Name = "rdbServicesMinimum" Then : mForm.tCtrlMain1General_rdbServicesMinimum.Text = doc.ReadInnerXml : End If
            If doc.Name = "rdbServicesMinimum.Tag" Then : mForm.tCtrlMain1General_rdbServicesMinimum.Tag = doc.ReadInnerXml : End If
            If doc.Name = "rdbServicesPrudence" Then : mForm.tCtrlMain1General_rdbServicesPrudence.Text = doc.ReadInnerXml : End If
            If doc.Name = "rdbServicesPrudence.Tag" Then : mForm.tCtrlMain1General_rdbServicesPrudence.Tag = doc.ReadInnerXml : End If
            If doc.Name = "rdbServicesMaximum" Then : mForm.tCtrlMain1General_rdbServicesMaximum.Text = doc.ReadInnerXml : End If
            If doc.Name = "rdbServicesMaximum.Tag" Then : mForm.tCtrlMain1General_rdbServicesMaximum.Tag = doc.ReadInnerXml : End If
            If doc.Name = "grpShortcuts" Then : mForm.tCtrlMain1General_grpShortcuts.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkThisPCContextMenu" Then : mForm.tCtrlMain1General_chkThisPCContextMenu.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkThisPCContextMenu.Tag" Then : mForm.tCtrlMain1General_chkThisPCContextMenu.Tag = doc.ReadInnerXml : End If
            If doc.Name = "chkTakeOwnerShip" Then : mForm.tCtrlMain1General_chkTakeOwnerShip.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkTakeOwnerShip.Tag" Then : mForm.tCtrlMain1General_chkTakeOwnerShip.Tag = doc.ReadInnerXml : End If
            If doc.Name = "chkControlPanel" Then : mForm.tCtrlMain1General_chkControlPanel.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkControlPanel.Tag" Then : mForm.tCtrlMain1General_chkControlPanel.Tag = doc.ReadInnerXml : End If
            If doc.Name = "chkPowerMenu" Then : mForm.tCtrlMain1General_chkPowerMenu.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkPowerMenu.Tag" Then : mForm.tCtrlMain1General_chkPowerMenu.Tag = doc.ReadInnerXml : End If
            ' tCtrlMain2Composants
            If doc.Name = "tCtrlMain2Composants" Then : mForm.tCtrlMain2Composants.Text = doc.ReadInnerXml : End If
            ' In this tab only grpGadgets and grpGames have group-title elements. The TabletPC,
            ' WMC and WMP groups have none.
            If doc.Name = "grpGadgets" Then : mForm.tCtrlMain2Composants_grpGadgets.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkGadgetsOn" Then : mForm.tCtrlMain2Composants_chkGadgetsOn.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkGadgetsOff" Then : mForm.tCtrlMain2Composants_chkGadgetsOff.Text = doc.ReadInnerXml : End If
            If doc.Name = "grpGames" Then : mForm.tCtrlMain2Composants_grpGames.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkGamesOn" Then : mForm.tCtrlMain2Composants_chkGamesOn.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkGamesOff" Then : mForm.tCtrlMain2Composants_chkGamesOff.Text = doc.ReadInnerXml : End If
            ' There is one element per checkbox, so a file that translates the On/Off words must
            ' repeat them ten times to cover all five pairs.
            If doc.Name = "chkTabletPCOn" Then : mForm.tCtrlMain2Composants_chkTabletPCOn.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkTabletPCOff" Then : mForm.tCtrlMain2Composants_chkTabletPCOff.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkWMCOn" Then : mForm.tCtrlMain2Composants_chkWMCOn.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkWMCOff" Then : mForm.tCtrlMain2Composants_chkWMCOff.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkWMPOn" Then : mForm.tCtrlMain2Composants_chkWMPOn.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkWMPOff" Then : mForm.tCtrlMain2Composants_chkWMPOff.Text = doc.ReadInnerXml : End If
            ' tCtrlMain3Fonctions 
            If doc.Name = "tCtrlMain3Fonctions" Then : mForm.tCtrlMain3Fonctions.Text = doc.ReadInnerXml : End If
            ' The Fonctions tab has a Text element but no .Tag element. Its Tag is set neither
            ' here nor in French.
            If doc.Name = "chkPrefetchOff" Then : mForm.tCtrlMain3Fonctions_chkPrefetchOff.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkPrefetchOff.Tag" Then : mForm.tCtrlMain3Fonctions_chkPrefetchOff.Tag = doc.ReadInnerXml : End If
            If doc.Name = "chkSuperfetchOff" Then : mForm.tCtrlMain3Fonctions_chkSuperfetchOff.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkSuperfetchOff.Tag" Then : mForm.tCtrlMain3Fonctions_chkSuperfetchOff.Tag = doc.ReadInnerXml : End If
            If doc.Name = "pbxInfoSSD.Tag" Then : mForm.tCtrlMain3Fonctions_pbxInfoSSD.Tag = doc.ReadInnerXml : End If
            If doc.Name = "grpFonctionnalites" Then : mForm.tCtrlMain3Fonctions_grpFonctionnalites.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkCortanaOff" Then : mForm.tCtrlMain3Fonctions_chkCortanaOff.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkCortanaOff.Tag" Then : mForm.tCtrlMain3Fonctions_chkCortanaOff.Tag = doc.ReadInnerXml : End If
            If doc.Name = "chkOneDriveOff" Then : mForm.tCtrlMain3Fonctions_chkOneDriveOff.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkOneDriveOff.Tag" Then : mForm.tCtrlMain3Fonctions_chkOneDriveOff.Tag = doc.ReadInnerXml : End If
            If doc.Name = "chkStartOpFeatures" Then : mForm.tCtrlMain3Fonctions_chkStartOpFeatures.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkStartOpFeatures.Tag" Then : mForm.tCtrlMain3Fonctions_chkStartOpFeatures.Tag = doc.ReadInnerXml : End If
            If doc.Name = "grpExtensions" Then : mForm.tCtrlMain3Fonctions_grpExtensions.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkVisionneuseOn" Then : mForm.tCtrlMain3Fonctions_chkVisionneuseOn.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkVisionneuseOn.Tag" Then : mForm.tCtrlMain3Fonctions_chkVisionneuseOn.Tag = doc.ReadInnerXml : End If
            If doc.Name = "grpSecurite" Then : mForm.tCtrlMain3Fonctions_grpSecurite.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkStripMyRightsOn" Then : mForm.tCtrlMain3Fonctions_chkStripMyRightsOn.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkStripMyRightsOn.Tag" Then : mForm.tCtrlMain3Fonctions_chkStripMyRightsOn.Tag = doc.ReadInnerXml : End If
            If doc.Name = "chkActionCenterOff" Then : mForm.tCtrlMain3Fonctions_chkActionCenterOff.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkActionCenterOff.Tag" Then : mForm.tCtrlMain3Fonctions_chkActionCenterOff.Tag = doc.ReadInnerXml : End If
            If doc.Name = "chkWinDefOff" Then : mForm.tCtrlMain3Fonctions_chkWinDefOff.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkWinDefOff.Tag" Then : mForm.tCtrlMain3Fonctions_chkWinDefOff.Tag = doc.ReadInnerXml : End If
            If doc.Name = "chkEnableScPowerShell" Then : mForm.tCtrlMain3Fonctions_chkEnableScPowerShell.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkEnableScPowerShell.Tag" Then : mForm.tCtrlMain3Fonctions_chkEnableScPowerShell.Tag = doc.ReadInnerXml : End If
            ' Element names follow control names, not the words shown. grpTelemetrie is the group
            ' French titles "Confidentialité".
            If doc.Name = "grpTelemetrie" Then : mForm.tCtrlMain3Fonctions_grpTelemetrie.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkDiagnosticOff" Then : mForm.tCtrlMain3Fonctions_chkDiagnosticOff.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkDiagnosticOff.Tag" Then : mForm.tCtrlMain3Fonctions_chkDiagnosticOff.Tag = doc.ReadInnerXml : End If
            If doc.Name = "chkBrowserChoiceOff" Then : mForm.tCtrlMain3Fonctions_chkBrowserChoiceOff.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkBrowserChoiceOff.Tag" Then : mForm.tCtrlMain3Fonctions_chkBrowserChoiceOff.Tag = doc.ReadInnerXml : End If
            If doc.Name = "chkConfidOff" Then : mForm.tCtrlMain3Fonctions_chkConfidOff.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkConfidOff.Tag" Then : mForm.tCtrlMain3Fonctions_chkConfidOff.Tag = doc.ReadInnerXml : End If
            ' French gives chkBackgApps no text, so it changes only when a file contains this tag.
            If doc.Name = "chkBackgApps" Then : mForm.tCtrlMain3Fonctions_chkBackgApps.Text = doc.ReadInnerXml : End If
            If doc.Name = "grpTelemetrieOther" Then : mForm.tCtrlMain3Fonctions_grpTelemetrieOther.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkTelemNvidia" Then : mForm.tCtrlMain3Fonctions_chkTelemNvidia.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkTelemNvidia.Tag" Then : mForm.tCtrlMain3Fonctions_chkTelemNvidia.Tag = doc.ReadInnerXml : End If
            If doc.Name = "chkTelemOffice" Then : mForm.tCtrlMain3Fonctions_chkTelemOffice.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkTelemOffice.Tag" Then : mForm.tCtrlMain3Fonctions_chkTelemOffice.Tag = doc.ReadInnerXml : End If
            If doc.Name = "grpInterface" Then : mForm.tCtrlMain3Fonctions_grpInterface.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkDesktopThemes" Then : mForm.tCtrlMain3Fonctions_chkDesktopThemes.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkDesktopThemes.Tag" Then : mForm.tCtrlMain3Fonctions_chkDesktopThemes.Tag = doc.ReadInnerXml : End If
            If doc.Name = "chkSTM11" Then : mForm.tCtrlMain3Fonctions_chkSTM11.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkSTM11.Tag" Then : mForm.tCtrlMain3Fonctions_chkSTM11.Tag = doc.ReadInnerXml : End If

            ' tCtrlMain4Autre
            If doc.Name = "tCtrlMain4Autre" Then : mForm.tCtrlMain4Autre.Text = doc.ReadInnerXml : End If
            ' Like Modules and Chocolatey, this tab accepts a .Tag element. The General and
            ' Components tabs do not.
            If doc.Name = "tCtrlMain4Autre.Tag" Then : mForm.tCtrlMain4Autre.Tag = doc.ReadInnerXml : End If
            If doc.Name = "grpInfosOEM" Then : mForm.tCtrlMain4Autre_grpInfosOEM.Text = doc.ReadInnerXml : End If
            If doc.Name = "grpInfosOEM.Tag" Then : mForm.tCtrlMain4Autre_grpInfosOEM.Tag = doc.ReadInnerXml : End If
            If doc.Name = "rdbInfosOEMOn" Then : mForm.tCtrlMain4Autre_rdbInfosOEMOn.Text = doc.ReadInnerXml : End If
            If doc.Name = "rdbInfosOEMOff" Then : mForm.tCtrlMain4Autre_rdbInfosOEMOff.Text = doc.ReadInnerXml : End If
            If doc.Name = "grpFichierHosts" Then : mForm.tCtrlMain4Autre_grpFichierHosts.Text = doc.ReadInnerXml : End If
            If doc.Name = "grpFichierHosts.Tag" Then : mForm.tCtrlMain4Autre_grpFichierHosts.Tag = doc.ReadInnerXml : End If
            If doc.Name = "grpDL_Hosts" Then : mForm.tCtrlMain4Autre_grpDL_Hosts.Text = doc.ReadInnerXml : End If
            If doc.Name = "grpDL_Hosts.Tag" Then : mForm.tCtrlMain4Autre_grpDL_Hosts.Tag = doc.ReadInnerXml : End If
            If doc.Name = "lblHostDescription" Then : mForm.tCtrlMain4Autre_lblHostDescription.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkDNSOff" Then : mForm.tCtrlMain4Autre_chkDNSOff.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkDNSOff.Tag" Then : mForm.tCtrlMain4Autre_chkDNSOff.Tag = doc.ReadInnerXml : End If
            ' Hosts
            If doc.Name = "btnAdd" Then : mForm.tCtrlMain4Autre_HF_btn_New.Text = doc.ReadInnerXml : mFormAddHosts.Main4Autre_HF_Add.Text = mForm.tCtrlMain4Autre_HF_btn_New.Text : End If
            ' The element is read once into the mForm control and then copied from that control to
            ' the second one. A second ReadInnerXml would read a different node, because the first
            ' call has already moved the reader. btnAdd above copies to the mFormAddHosts add
            ' button in the same way, and btnRename below copies the hosts rename text to the
            ' firewall rename button.
            If doc.Name = "btnRefresh" Then : mForm.tCtrlMain4Autre_btnRefresh.Text = doc.ReadInnerXml : mForm.tCtrlMain4Autre_btnRefreshFW.Text = mForm.tCtrlMain4Autre_btnRefresh.Text : End If

            ' This element fills a control on mFormAddHosts only, and French never sets it.
            If doc.Name = "chkCopyHostsPC" Then : mFormAddHosts.Main4Autre_HF_AddMyPC.Text = doc.ReadInnerXml : End If
            If doc.Name = "btnRename" Then : mFormAddHosts.Main4Autre_HF_Rename.Text = doc.ReadInnerXml : mFormAddHosts.Main4Autre_FW_Rename.Text = mFormAddHosts.Main4Autre_HF_Rename.Text : End If
            ' French sets none of the three hosts context-menu items or the three firewall ones
            ' below, so in this module their text comes only from a language file.
            If doc.Name = "btncmEditFH" Then : mForm.HF_Context_menu_edit.Text = doc.ReadInnerXml : End If
            If doc.Name = "btncmRenameFH" Then : mForm.HF_Context_menu_rename.Text = doc.ReadInnerXml : End If
            If doc.Name = "btncmDelFH" Then : mForm.HF_Context_menu_delete.Text = doc.ReadInnerXml : End If
            'Firewall
            If doc.Name = "grpFirewall" Then : mForm.tCtrlMain4Autre_grpFirewall.Text = doc.ReadInnerXml : End If
            If doc.Name = "grpFirewall.Tag" Then : mForm.tCtrlMain4Autre_grpFirewall.Tag = doc.ReadInnerXml : End If
            If doc.Name = "lblFirewallDescription" Then : mForm.tCtrlMain4Autre_lblFirewallDescription.Text = doc.ReadInnerXml : End If
            ' French sets btnImportFW but not this button, so this element is the only place in
            ' this module that sets the export button's text.
            If doc.Name = "btnExportFW" Then : mForm.tCtrlMain4Autre_btnExportFW.Text = doc.ReadInnerXml : End If
            If doc.Name = "btnImportFW" Then : mForm.tCtrlMain4Autre_btnImportFW.Text = doc.ReadInnerXml : End If
            If doc.Name = "btncmRenameFW" Then : mForm.FW_Context_menu_rename.Text = doc.ReadInnerXml : End If
            If doc.Name = "btncmEditFW" Then : mForm.FW_Context_menu_edit.Text = doc.ReadInnerXml : End If
            If doc.Name = "btncmDelFW" Then : mForm.FW_Context_menu_delete.Text = doc.ReadInnerXml : End If

            ' tCtrlMain5Modules
            If doc.Name = "tCtrlMain5Modules" Then : mForm.tCtrlMain5Modules.Text = doc.ReadInnerXml : End If
            If doc.Name = "tCtrlMain5Modules.Tag" Then : mForm.tCtrlMain5Modules.Tag = doc.ReadInnerXml : End If
            ' moduleIsPresent picks whether lblNoModules or lblModules fills the one label, and
            ' the other element is ignored. The flag must be set before this call, because
            ' changing it later does not update the label.
            If moduleIsPresent = False AndAlso doc.Name = "lblNoModules" Then : mForm.tCtrlMain5Modules_lblModules.Text = doc.ReadInnerXml : End If
            If moduleIsPresent = True AndAlso doc.Name = "lblModules" Then : mForm.tCtrlMain5Modules_lblModules.Text = doc.ReadInnerXml : End If
            If doc.Name = "btnMikitDownload" Then : mForm.tCtrlMain5Modules_btnMikitDownload.Text = doc.ReadInnerXml : End If
            If doc.Name = "btnMikitAdd" Then : mForm.tCtrlMain5Modules_btnMikitAdd.Text = doc.ReadInnerXml : End If
            If doc.Name = "btnMikitExplore" Then : mForm.tCtrlMain5Modules_btnMikitExplore.Text = doc.ReadInnerXml : End If
            If doc.Name = "btnMikitSelectAll" Then : mForm.tCtrlMain5Modules_btnMikitSelectAll.Text = doc.ReadInnerXml : End If
            If doc.Name = "btnMikitRemoveAll" Then : mForm.tCtrlMain5Modules_btnMikitRemoveAll.Text = doc.ReadInnerXml : End If
            If doc.Name = "btnMikitRemove" Then : mForm.tCtrlMain5Modules_btnMikitRemove.Text = doc.ReadInnerXml : End If
            ' chocolatey
            If doc.Name = "tCtrlMain4bChoco" Then : mForm.tCtrlMain4bChoco.Text = doc.ReadInnerXml : End If
            If doc.Name = "tCtrlMain4bChoco.Tag" Then : mForm.tCtrlMain4bChoco.Tag = doc.ReadInnerXml : End If
            ' These tags use full control names, unlike most tags in this procedure.
            If doc.Name = "tCtrlMain4bChocolatey_chkEnableChoco" Then : mForm.tCtrlMain4bChocolatey_chkEnableChoco.Text = doc.ReadInnerXml : End If
            If doc.Name = "tCtrlMain4bChoco_grpAddPck" Then : mForm.tCtrlMain4bChoco_grpAddPck.Text = doc.ReadInnerXml : End If
            If doc.Name = "tCtrlMain4bChoco_LbName" Then : mForm.tCtrlMain4bChoco_LbName.Text = doc.ReadInnerXml : End If
            If doc.Name = "tCtrlMain4bChoco_LbCMD" Then : mForm.tCtrlMain4bChoco_LbCMD.Text = doc.ReadInnerXml : End If
            If doc.Name = "tCtrlMain4bChoco_btnChocoSelectAll" Then : mForm.tCtrlMain4bChoco_btnChocoSelectAll.Text = doc.ReadInnerXml : End If
            If doc.Name = "tCtrlMain4bChoco_btnChocosExplore" Then : mForm.tCtrlMain4bChoco_btnChocosExplore.Text = doc.ReadInnerXml : End If
            If doc.Name = "tCtrlMain4bChoco_btnChocoRemove" Then : mForm.tCtrlMain4bChoco_btnChocoRemove.Text = doc.ReadInnerXml : End If

            ' tCtrlMain8W10Apps
            If doc.Name = "btnW10SelectAll" Then : mForm.tCtrlMain8_btnSelectAll.Text = doc.ReadInnerXml : End If
            ' For the Windows 8.1 tab, French sets tCtrlMain6Win8.Tag but there is no matching
            ' test here. Only the W10 tab's Tag can be replaced from a file.
            If doc.Name = "tCtrlMain8W10.Tag" Then : mForm.tCtrlMain8W10.Tag = doc.ReadInnerXml : End If
            If doc.Name = "tCtrlMain8W10Apps_AddWebExp.Tag" Then : mForm.tCtrlMain8W10Apps_AddWebExp.Tag = doc.ReadInnerXml : End If
            If doc.Name = "LbInfoApps" Then : mForm.LbInfoApps.Text = doc.ReadInnerXml : End If

            ' tCtrlSettings1About
            If doc.Name = "tCtrlSettings1About" Then : mForm.tCtrlSettings0About.Text = doc.ReadInnerXml : End If
            If doc.Name = "lblConception" Then : mForm.tCtrlSettings1About_lblConception.Text = doc.ReadInnerXml : End If
            If doc.Name = "lblParticipation" Then : mForm.tCtrlSettings1About_lblParticipation.Text = doc.ReadInnerXml : End If
            ' This runs on every node, not just on the About elements. String.Contains is an
            ' ordinal, case-sensitive test on the whole path. Only paths containing lowercase
            ' "english.xml" hide the translator credits; any other file shows them.
            If xmlPath.Contains("english.xml") Then
                ' On an english.xml path the labels are hidden again at every node. This also
                ' undoes Visible = True left by an earlier load of another file.
                mForm.tCtrlSettings1About_lblTraduction.Visible = False
                mForm.tCtrlSettings1About_lblTraducteur.Visible = False
            Else
                ' For any other path, Visible is set to True at every node before the element
                ' tests. The labels are shown even when the file has no lblTraduction or
                ' lblTraducteur element, and then they keep whatever text they already had.
                mForm.tCtrlSettings1About_lblTraduction.Visible = True
                mForm.tCtrlSettings1About_lblTraducteur.Visible = True
                ' lblTraduction and lblTraducteur are read only in this branch. For an english.xml
                ' path they are skipped and the labels stay hidden.
                If doc.Name = "lblTraduction" Then : mForm.tCtrlSettings1About_lblTraduction.Text = doc.ReadInnerXml : End If
                If doc.Name = "lblTraducteur" Then : mForm.tCtrlSettings1About_lblTraducteur.Text = doc.ReadInnerXml : End If
            End If
            If doc.Name = "lnkDonate" Then : mForm.tCtrlSettings1About_lnkDonate.Text = doc.ReadInnerXml : End If
            ' This also runs on every node, so the link is placed again after lnkDonate has been
            ' read. It keeps a 13-pixel gap from the right edge of the About tab. For example, a
            ' 500-pixel tab and an 80-pixel link give Left = 407.
            mForm.tCtrlSettings1About_lnkDonate.Left = mForm.tCtrlSettings0About.Width - 13 - mForm.tCtrlSettings1About_lnkDonate.Width
            If doc.Name = "lblLannorelAbout" Then : mForm.tCtrlSettings1About_lblLannorelAbout.Text = doc.ReadInnerXml : End If

            ' tCtrlSettings2Update
            If isUpdate = False AndAlso doc.Name = "lblUpdate" Then : mForm.tCtrlSettings2Update_lblUpdate.Text = doc.ReadInnerXml : End If
            ' Unlike in French, each of these tests fires at its own element. When noConnexion is
            ' True and the matching elements for both flags are present, the one that comes later
            ' in the file decides the label. Example: with isUpdate False, noConnexion True, and
            ' lblNoConnexion placed before lblUpdate, the label ends on the update-available text.
            If isUpdate = True AndAlso doc.Name = "lblNoUpdate" Then : mForm.tCtrlSettings2Update_lblUpdate.Text = doc.ReadInnerXml : End If
            If noConnexion = True AndAlso doc.Name = "lblNoConnexion" Then : mForm.tCtrlSettings2Update_lblUpdate.Text = doc.ReadInnerXml : End If
            ' The update link is hidden whenever noConnexion is True. Nothing here shows it again
            ' when the flag is False.
            If noConnexion = True Then mForm.tCtrlSettings2Update_lnkGetUpdate.Visible = False
            If doc.Name = "lnkGetUpdate" Then : mForm.tCtrlSettings2Update_lnkGetUpdate.Text = doc.ReadInnerXml : End If
            If doc.Name = "lblInfos" Then : mForm.tCtrlSettings2Update_lblInfos.Text = doc.ReadInnerXml : End If
            ' These two go into Tag, not Text. ReadInnerXml keeps the whitespace inside the
            ' element, so spaces around a fragment such as " sur " must be written in the file.
            If doc.Name = "lblTime" Then : mForm.tCtrlSettings2Update_lblTime.Tag = doc.ReadInnerXml : End If
            If doc.Name = "lblProgression" Then : mForm.tCtrlSettings2Update_lblProgression.Tag = doc.ReadInnerXml : End If

            'tCtrlSettings4Settings
            If doc.Name = "tCtrlSettings4Settings" Then : mForm.tCtrlSettings2Settings.Text = doc.ReadInnerXml : End If
            If doc.Name = "tCtrlSettings4Settings_btnEnableAdmin" Then : mForm.tCtrlSettings4Settings_btnEnableAdmin.Text = doc.ReadInnerXml : End If
            If doc.Name = "tCtrlSettings4Settings_btnDisableAdmin" Then : mForm.tCtrlSettings4Settings_btnDisableAdmin.Text = doc.ReadInnerXml : End If
            If doc.Name = "tCtrlSettings4Settings_btnRmLogs" Then : mForm.tCtrlSettings4Settings_btnRmLogs.Text = doc.ReadInnerXml : End If
            ' These element names drop the tCtrlSettings4ExpertMode_ prefix, while the Settings
            ' buttons just above keep their full control names.
            If doc.Name = "chkNoLogLANNOREL" Then : mForm.tCtrlSettings4ExpertMode_chkNoLogLANNOREL.Text = doc.ReadInnerXml : End If
            If doc.Name = "chkNoLogLANNOREL.Tag" Then : mForm.tCtrlSettings4ExpertMode_chkNoLogLANNOREL.Tag = doc.ReadInnerXml : End If

        End While
        ' Closes the file once every node has been read.
        doc.Dispose()

    End Sub

End Module
