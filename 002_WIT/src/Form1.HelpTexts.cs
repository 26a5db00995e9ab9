/*
 * Sets up the hover help for the main form's controls and chooses the interface language from the
 * operating system's UI culture. The load handler gives each listed control a tooltip of a single
 * space on ToolTip1 and stores its real French description in the control's Tag, so the readable
 * text sits on the control and not in the popup. It then writes CultureInfo.CurrentUICulture.Name
 * into a label on the settings form. Unless that name is one of three French cultures, it switches
 * to English and hides the language picker. The tab handlers reset a tab's tooltip and the status
 * label's Tag, and the selection handler refreshes the boot configuration controls only in one
 * narrow case.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Globalization;

namespace WIT
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Load handler that runs the whole setup in one pass: it tunes ToolTip1's timing, then
        /// pairs a SetToolTip call with a Tag assignment for each control, and only then picks the
        /// language. Tag values built from a control's Text are therefore read before the language
        /// branch at the end runs.
        /// </summary>
        void FormInfoBulles_Load(Object sender, EventArgs e)
        {
            // Any balloon tip later shown through NotifyIcon1 uses the information icon unless
            // other code changes BalloonTipIcon again.
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info;
            ToolTip1.AutomaticDelay = 1;
            // Animation and fading are both off, so the popup appears and disappears at once, with
            // no transition time added to the delays below.
            ToolTip1.UseAnimation = false;
            ToolTip1.UseFading = false;
            // All three delays are in milliseconds. The popup waits 110 ms before it appears,
            // stays 10 ms, and waits 130 ms before it shows again when the pointer moves to
            // another control.
            ToolTip1.InitialDelay = 110;
            ToolTip1.AutoPopDelay = 10;
            ToolTip1.ReshowDelay = 130;
            // The tooltip text is a single space and not an empty string, so the control stays
            // registered with ToolTip1 with non-empty text. The description a user should read
            // goes into Tag on the next line, and this pair of calls repeats for every control
            // that follows.
            ToolTip1.SetToolTip(BtnOk, " ");
            // The leading spaces are part of the stored Tag string and are kept as they are by
            // anything that displays the Tag verbatim.
            BtnOk.Tag = "      > Enregistrer les paramètres";
            ToolTip1.SetToolTip(BtnTemp, " ");
            BtnTemp.Tag = "Nettoyer dossier %Temp% : les fichiers utilisés actuellement ne seront pas supprimés.\r\n \r\n";
            ToolTip1.SetToolTip(BtnCleanWU, " ");
            BtnCleanWU.Tag = "Nettoyer Windows Update : nettoye les dossiers SoftwareDistrubtion et WinSXS en utilisant principalement les commandes\r\nDISM.\r\nAttention ! Le nettoyage peut prendre jusqu'à 2h si votre installation a plusieurs années !";
            ToolTip1.SetToolTip(BtnSPrint, " ");
            BtnSPrint.Tag = "Nettoyer Spouleur d'impression : supprime le contenu du dossier d'impression.\r\nLe service sera aussi arrêté et relancé.\r\nCette opération peut résoudre certains problèmes d'impressions.";
            ToolTip1.SetToolTip(BtnProtecF, " ");
            BtnProtecF.Tag = "Protection des fichiers (SFC /ScanNow) : Analyse l'intégrité du système d'exploitation.\r\nRemplace les fichiers endommagés par une copie mise en cache.\r\n";
            ToolTip1.SetToolTip(BtnAdwDL, " ");
            BtnAdwDL.Tag = "AdwCleaner : Télécharge depuis le site officiel et lance AdwCleaner\r\n \r\n ";
            ToolTip1.SetToolTip(GrpBlockKeyMouse, " ");
            GrpBlockKeyMouse.Tag = "Si vous souhaitez nettoyer le clavier ou la souris sans éteindre ou débrancher vos périphériques, utilisez cette option.\r\n \r\nLe clavier et la souris seront désactivés temporairement.";
            ToolTip1.SetToolTip(BtnBootApps, " ");
            // Several controls from here on get a Tag of one space, or of spaces and line breaks.
            // They are registered with ToolTip1 like the others but carry no descriptive text.
            BtnBootApps.Tag = " ";
            ToolTip1.SetToolTip(BtnFctUWP, " ");
            BtnFctUWP.Tag = " ";
            ToolTip1.SetToolTip(BtnFct, " ");
            BtnFct.Tag = " ";
            ToolTip1.SetToolTip(BtnNetworkWin, " ");
            BtnNetworkWin.Tag = " ";
            ToolTip1.SetToolTip(BtnActiveAdmin, " ");
            BtnActiveAdmin.Tag = " ";
            ToolTip1.SetToolTip(BtnDisableAdmin, " ");
            BtnDisableAdmin.Tag = " ";
            ToolTip1.SetToolTip(BtnNameEnreg, " ");
            // Tag copies the button's current Text at load time. Changing the Text later does not
            // update this Tag.
            BtnNameEnreg.Tag = BtnNameEnreg.Text;
            ToolTip1.SetToolTip(LbDef3, " ");
            LbDef3.Tag = "Valeur par défaut";
            ToolTip1.SetToolTip(LbSmart0, " ");
            LbSmart0.Tag = "Ne rien faire (désactiver)";
            ToolTip1.SetToolTip(LbSmart1, " ");
            LbSmart1.Tag = "Avertir avant l'éxécution d'une application non reconnue à partir d'Internet, mais ne pas exiger l'approbation\r\nd'un administrateur";
            ToolTip1.SetToolTip(LbSmart2, " ");
            LbSmart2.Tag = "Obtenir l'approbation d'un administrateur avant d'éxécuter une application non reconnue à partir d'Internet";
            ToolTip1.SetToolTip(LbDescLSA, " ");
            // The description gives the two values the option can take, 0 for disabled and 3 for
            // enabled and default, as part of the displayed text only. Nothing in this file checks
            // or uses those values.
            LbDescLSA.Tag = "Authentification LAN Mananger : Si désactivé, l'utilisation d'une session sans mot de passe sera acceptée.\r\n\r\n0 = Désactivée / 3 = Activée (par défaut), pour plus d'informations, consultez le support de Microsoft.";
            ToolTip1.SetToolTip(BtnClearPref, " ");
            BtnClearPref.Tag = "Vider le dossier 'Prefetch' : Il n'est pas recommandé de vider ce dossier lorsque ce dernier est utilisé.\r\nSi vous choisissez de désactiver le Prefetch (utilisation SSD ou autre raison), vider ce dossier.";
            ToolTip1.SetToolTip(GrpWSC, " ");
            GrpWSC.Tag = "Windows Smart Screen peut vous aider à préserver la sécurité de votre PC en vous avertissant lorsque des\r\napplications et des fichiers non reconnus téléchargés depuis Internet sont sur le point d'être exécutés.";
            ToolTip1.SetToolTip(GrpDNS, " ");
            GrpDNS.Tag = "Le changement de serveur DNS offre plusieurs avantages :\r\nÉviter une forme de censure, obtenir une résolution DNS plus rapide, profiter de meilleures performances...\r\n \r\nUtilise DNS-Jumper.";
            ToolTip1.SetToolTip(RdBtnDNSCFFamily, " ");
            RdBtnDNSCFFamily.Tag = "Cloudflare Sécurité et Famille : Bloque automatiquement les requêtes des malwares ou sites adultes.\r\nAttention : Certains sites de téléchargements seront inacessibles.\r\n ";
            ToolTip1.SetToolTip(RdBtnDNSOther, " ");
            RdBtnDNSOther.Tag = " \r\n ";
            ToolTip1.SetToolTip(RdBtnDNSCF, " ");
            RdBtnDNSCF.Tag = " \r\n ";
            ToolTip1.SetToolTip(RdBtnDNSFDN, " ");
            RdBtnDNSFDN.Tag = " \r\n ";
            ToolTip1.SetToolTip(BtnDefDNS, " ");
            BtnDefDNS.Tag = " \r\n ";
            ToolTip1.SetToolTip(BtnOkDNS, " ");
            BtnOkDNS.Tag = " \r\n ";
            ToolTip1.SetToolTip(GrpALogon, " ");
            GrpALogon.Tag = "Autologon : Connexion automatique d'un utilisateur.";
            ToolTip1.SetToolTip(BtnDelAL, " ");
            BtnDelAL.Tag = "Autologon : Supprimer/Désactiver autologon.";
            ToolTip1.SetToolTip(GrpShellTimeCtx, " ");
            GrpShellTimeCtx.Tag = "Délais d'affichage des menus : Délais d'affichage des menus contextuels.";
            ToolTip1.SetToolTip(CkKMem, " ");
            CkKMem.Tag = "Conserver le noyau en mémoire : Par défaut, Windows stock le noyau sur le disque dur lorsque celui-ci n'est\r\npas sollicité. Cette option permettra de stocker le noyau uniquement dans la mémoire vive.\r\n\r\n:: La désactivation peut améliorer les performances sur les machines dotées de 3 GO ou plus.";
            ToolTip1.SetToolTip(CkSwap, " ");
            CkSwap.Tag = "Purger le Swap à chaque arrêt : Vider automatiquement le fichier d'échange à la fermeture de Windows.\r\nRalentit l'extinction de Windows.";
            ToolTip1.SetToolTip(CkNTFS, " ");
            CkNTFS.Tag = "Ne pas actualiser lors de l'accès : Par défaut, chaque accès à un fichier sera suivi par une mise à jour (écriture\r\nsur le disque) de la date du dernier accès.\r\nPour améliorer les performances il est conseillé de désactiver cette fonction.";
            ToolTip1.SetToolTip(CkQos, " ");
            CkQos.Tag = " ";
            ToolTip1.SetToolTip(CkBSOD, " ");
            CkBSOD.Tag = " ";
            ToolTip1.SetToolTip(CkSpeedBoot, " ");
            CkSpeedBoot.Tag = "Activer le démarrage rapide : Pour démarrer rapidement, Windows ne s'arrête pas totalement et place des éléments\r\ndu système en veille qui seront simplement réveillés au démarrage suivant.";
            ToolTip1.SetToolTip(CkWebcam, " ");
            CkWebcam.Tag = "Afficher une notification Caméra On/Off : Affiche une notification lorsque la caméra est utilisée par une application.\r\n'Caméra activée' / 'Caméra désactivée'";
            ToolTip1.SetToolTip(CkNumLock, " ");
            CkNumLock.Tag = "Activer automatiquement le pavé numérique au démarrage : Active 'NumLock' au démarrage de Windows.\r\nNon recommandé sur les claviers ne possédant pas de pavé numérique.";
            ToolTip1.SetToolTip(CkHighlight, " ");
            CkHighlight.Tag = "Afficher les temps forts de la recherche : Afficher les suggestions de contenu dans la zone de recherche\r\net dans la page d'accueil de la recherche.";
            ToolTip1.SetToolTip(CkWebSearchSugg, " ");
            CkWebSearchSugg.Tag = "Activer recherche Bing et suggestions : Afficher les résultats Web de Bing ou suggestions lorsque vous essayez\r\nde rechercher une application ou un fichier.";
            ToolTip1.SetToolTip(CkPrevWin, " ");
            CkPrevWin.Tag = "Désactiver aperçu fenêtre (dans la barre des tâches) : Désactive la prévisualisation (miniatures) des fenêtres\r\nouvertes de la barre des tâches.";
            ToolTip1.SetToolTip(LbRemoteDesktop, " ");
            LbRemoteDesktop.Tag = "Connexion Bureau à distance";
            ToolTip1.SetToolTip(CkUAC, " ");
            CkUAC.Tag = "Désactiver l'UAC : L'UAC contribue à empêcher les programmes potentiellement suspects de modifier votre\r\nordinateur.";
            ToolTip1.SetToolTip(CkUACmApp, " ");
            CkUACmApp.Tag = "Autoriser ouverture Modern App : Par défaut W10 n'autorise pas l'ouverture des Moderns Apps si l'UAC est désactivé.\r\nEn cochant cette case, vous pouvez ouvrir des Moderns Apps si l'UAC est désactivé !";
            ToolTip1.SetToolTip(CkSendTo, " ");
            CkSendTo.Tag = "Activer 'Envoyer vers' : Item 'Envoyer vers' au menu contextuel des fichiers.";
            ToolTip1.SetToolTip(CkCMShare, " ");
            CkCMShare.Tag = "Activer 'Partager' : Item 'Partager' au menu contextuel des fichiers.";
            ToolTip1.SetToolTip(CkCMCompat, " ");
            CkCMCompat.Tag = "Activer 'Résoudre problème de compatibilité' : Item 'Résoudre problème de compatibilité' au menu\r\ncontextuel des fichiers.\r\nL'option reste disponible dans 'Propriétés'.";
            ToolTip1.SetToolTip(CkCMRestore, " ");
            CkCMRestore.Tag = "Activer 'Versions précédentes' : Item 'Versions précédentes' au menu contextuel des fichiers.\r\nL'option reste disponible dans 'Propriétés'.";
            ToolTip1.SetToolTip(CkCopy, " ");
            // The calls for CkCopy and CkCMWinTerminal are interleaved, with CkCopy's tooltip set
            // first and its Tag two lines later. Each control still gets both its tooltip and its
            // Tag, and the order across different controls has no effect.
            CkCMWinTerminal.Tag = "Activer 'Windows Terminal' : Item 'Windows Terminal' au menu contextuel des fichiers.\r\n";
            ToolTip1.SetToolTip(CkCMWinTerminal, " ");
            CkCopy.Tag = "Activer 'Copier dans un dossier' : Ajoute 'Copier dans un dossier' au menu contextuel des fichiers.";
            ToolTip1.SetToolTip(CkMove, " ");
            CkMove.Tag = "Activer 'Déplacer vers un dossier' : Ajoute 'Déplacer vers un dossier' au menu contextuel des fichiers.";
            ToolTip1.SetToolTip(CkPowerM, " ");
            CkPowerM.Tag = "Raccourcis Power Menu (bureau) : Active/Désactive un menu 'Arrêter' au clic droit sur le bureau avec\r\nplusieurs options, tel que Arrêter, Redémarrer, Récupération...\r\n\r\n";
            ToolTip1.SetToolTip(CkAMD, " ");
            // The three graphics-panel checkboxes build their Tag from a fixed prefix plus their
            // own Text. For example, a checkbox whose Text is "AMD" would get the Tag "Activer
            // raccourci vers panneau AMD".
            CkAMD.Tag = "Activer raccourci vers panneau " + CkAMD.Text;
            ToolTip1.SetToolTip(CkINTEL, " ");
            CkINTEL.Tag = "Activer raccourci vers panneau " + CkINTEL.Text;
            ToolTip1.SetToolTip(CkNvidia, " ");
            CkNvidia.Tag = "Activer raccourci vers panneau " + CkNvidia.Text;
            ToolTip1.SetToolTip(CkPowerMUEFI, " ");
            CkPowerMUEFI.Tag = "Avec option UEFI (Power Menu) : Ajoute 'Redémarrer sur UEFI' dans le menu 'Arrêter' au clic droit sur le bureau.";
            ToolTip1.SetToolTip(Ckfilesyst, " ");
            Ckfilesyst.Tag = "Afficher fichiers systèmes : Affiche les fichiers ayant l'attribut 'Fichier système'.\r\n\r\n:: Utilisateurs avertis";
            ToolTip1.SetToolTip(CkFDCach, " ");
            CkFDCach.Tag = "Afficher fichiers/dossiers cachés : Affiche les fichiers et dossiers masqués.";
            ToolTip1.SetToolTip(CkExten, " ");
            CkExten.Tag = "Afficher extensions des fichiers : Affiche les caractères ajoutés à la fin des fichiers afin d'identifier le type\r\nou le format des fichiers.";
            ToolTip1.SetToolTip(CkBtnClign, " ");
            CkBtnClign.Tag = "Désactiver le clignotement des boutons de la barre des tâches : Quand un événement se produit dans un logiciel\r\nouvert, Windows vous prévient en faisant clignoter, dans la Barre des tâches, le bouton associé à ce logiciel.";
            ToolTip1.SetToolTip(CkArrow, " ");
            CkArrow.Tag = "Activer flèches raccourcis : Permet d'identifier les raccourcis par l'ajout d'une flèche sur l'icône de l'application.";
            ToolTip1.SetToolTip(CkTooltip, " ");
            CkTooltip.Tag = "Activer infobulles : Active l'affichage des bulles d'informations de la barre d'état Windows.";
            ToolTip1.SetToolTip(CkMinPict, " ");
            CkMinPict.Tag = "Afficher les miniatures : Active la prévisualisation des images des fichiers images...";
            ToolTip1.SetToolTip(CkGallery, " ");
            // The Tag starts with the checkbox's own Text and a colon, followed by the
            // description. The same pattern is used for CkDisableWUDrivers, CkEdgeNotDefault and
            // the two password radio buttons further down.
            CkGallery.Tag = CkGallery.Text + " : Galerie permettant de regrouper les photos stockées sur vos disques durs ou stockage en ligne.\r\nAvec la possibilité d'explorer les photos depuis une frise chronologique greffée à droite de la fenêtre de l'explorateur.\r\nAttention ! Nécessite Windows Search (service d'indexation). Ce service consomme des ressources pour indexer les fichiers de\r\nvotre ordinateur.";
            ToolTip1.SetToolTip(CkDisableUpdateMStore, " ");
            CkDisableUpdateMStore.Tag = "Désactiver mise à jour Microsoft Store  : Ne plus mettre à jour automatiquement les applications du Store.\r\n\r\n";
            ToolTip1.SetToolTip(CkWUDef, " ");
            CkWUDef.Tag = "Par défaut : Toutes les stratégies Windows Update appliquées par WITweaker seront supprimées.\r\nA l'exception de l'option 'Ne pas autoriser le téléchargement de pilotes' qui peut être gérée indépendament.\r\n";
            ToolTip1.SetToolTip(CkWUman, " ");
            CkWUman.Tag = "Mode manuel : Windows Update ne téléchargera plus et n'installera plus automatiquement les mises à jour.\r\nPensez à ouvrir Windows Update hébdomadairement pour installer des mises à jour !\r\n\r\nSi certains services Microsoft ne fonctionnent plus, rétablissez Windows Update en utilisant l'option 'Par défaut'.";
            ToolTip1.SetToolTip(CkWUdisable, " ");
            CkWUdisable.Tag = "Mode désactivé : Attention, il ne sera plus possible d'effectuer la recherche et l'installation de mise à jour.\r\nCependant selon certains cas (cache encore présent...), la liste des màj disponibles pourra être affichées, mais elles seront\r\nà installer une par une.\r\n\r\nSi certains services Microsoft ne fonctionnent plus, rétablissez Windows Update en utilisant l'option 'Par défaut'.";
            ToolTip1.SetToolTip(CkDisableWUDrivers, " ");
            CkDisableWUDrivers.Tag = CkDisableWUDrivers.Text + " : Exclure les pilotes des mises à jour qualité Windows.\r\n";
            ToolTip1.SetToolTip(CkWSearch, " ");
            CkWSearch.Tag = "Windows Search : Ce service peut consommer beaucoup de ressources pour indexer les fichiers de votre PC\r\nAttention ! Ce service est nécessaire pour 'Timeline' (historique des activités/icône Affichage des tâches).\r\n\r\n ";
            ToolTip1.SetToolTip(CkCdpUserSV, " ");
            CkCdpUserSV.Tag = "Attention ! L'activation de ce service est nécessaire pour :\r\n- Réglage volume/notification (Win11), \r\n- Compte Microsoft, \r\n- Éclairage nocturne.\r\n ";
            ToolTip1.SetToolTip(CkDefrag, " ");
            CkDefrag.Tag = "Service Défragmentation Windows\r\nAttention si ce service est désactivé, certaines fonctions de l'outil 'Gestion des disques' seront inopérantes.\r\n \r\n:: Désactivation non recommandée";
            ToolTip1.SetToolTip(Ck_Widgets, " ");
            Ck_Widgets.Tag = "Activer Widgets (stratégie de groupe) :\r\nWidgets et l'icône méteo de la barre des tâches.\r\n \r\n:: Si ce composant n'est pas installé, cette option n'a aucune incidence.";
            ToolTip1.SetToolTip(Ck_OneDrive, " ");
            Ck_OneDrive.Tag = "Activer OneDrive :\r\nEspace de stockage en ligne de Microsoft (Cloud).\r\n \r\n:: Si OneDrive apparait dans les applications et qu'il n'est pas souhaité, il faut activer OneDrive temporairement, le désinstaller.\r\nUne fois la désinstallation effectuée, décochez OneDrive pour s'assurer qu'il ne réinstalle plus automatiquement.";
            ToolTip1.SetToolTip(Ck_Cortana, " ");
            Ck_Cortana.Tag = "Activer Cortana (stratégie de groupe) :\r\nCortana est l'assistante de productivité personnelle de Microsoft.\r\n \r\n:: Si ce composant n'est pas installé, cette option n'a aucune incidence.";
            ToolTip1.SetToolTip(CkEdge, " ");
            CkEdge.Tag = "Activer MS Edge :\r\nLes raccourcis vers Edge et l'association des fichiers liées à celui-ci seront innopérantes.\r\nLes services associés seront aussi désactivés.\r\n \r\n:: Utilisateurs avertis. Si ce composant n'est pas installé, cette option n'a aucune incidence.";
            ToolTip1.SetToolTip(CkEdgeNotDefault, " ");
            CkEdgeNotDefault.Tag = CkEdgeNotDefault.Text + " :\r\nMicrosoft impose MS Edge au sein de leurs applications (Widgets, Menu démarrer (recherche Web), MS Office...).\r\nEn cochant cette option, Windows utilisera exclusivement votre navigateur par défaut.\r\n \r\nTélécharge l'outil open source MSEdge Redirect (nécessiste Winget ou Chocolatey).";
            ToolTip1.SetToolTip(CkWCFeatures, " ");
            CkWCFeatures.Tag = "Désactiver Windows Consumer Features : Certaines fonctions ne seront plus opérationnelles,\r\npar exemple les options 'Téléphone' dans Paramètres du PC.\r\nIl n'est pas recommandé de laisser cette fonction activée.";
            ToolTip1.SetToolTip(CkStartTracks, " ");
            CkStartTracks.Tag = "Améliorer résultats et suivi des lancements : Permettre à Windows d'améliorer les résultats de démarrage et de\r\nrecherche en effectuant le suivi des lancements d'applications.\r\n \r\n:: Cette fonction est nécessaire pour l'historique de 'Exécuter' (Win+R) par exemple.";
            ToolTip1.SetToolTip(Ck_DisableTelemetry, " ");
            Ck_DisableTelemetry.Tag = "Données de diagnostic et d'informations (Telemetry) : Microsoft collecte des informations de performance et\r\nd’utilisation qui aident à identifier et à résoudre les problèmes et à améliorer les produits et services.\r\n:: Dans certains cas des données personnelles peuvent être collectées dans un rapport d'erreurs.\r\n \r\n";
            ToolTip1.SetToolTip(Ck_DisableTelemetryFW, " ");
            Ck_DisableTelemetryFW.Tag = "\r\n\r\n \r\n";
            ToolTip1.SetToolTip(ChkB_old_volume_w10, " ");
            ChkB_old_volume_w10.Tag = "Ancien contrôle volume audio : Rétablir l'ancien contrôle de volume dans la zone de notification de W10.\r\n \r\n:: Comme sur Vista/7/8.";
            ToolTip1.SetToolTip(CkOldContextMenu, " ");
            CkOldContextMenu.Tag = "Ancien menu contextuel : Rétablir par défaut l'ancien menu contextuel.\r\n \r\n";
            ToolTip1.SetToolTip(CkOpenPlusWTcmd, " ");
            CkOpenPlusWTcmd.Tag = "Terminal menu contextuel Open++ : Remplacer 'cmd.exe' par 'WT.exe' pour l'option Ouvrir le Terminal.\r\nIl est préférable d'activer cette option si WTerminal est installé.\r\nSi l'item 'Ouvrir WTerminal ici' est grisé, ouvrir Windows Terminal afin de l'initialiser une 1ere fois.";
            ToolTip1.SetToolTip(GrpUserFolder, " ");
            GrpUserFolder.Tag = "Vous pouvez changer l'emplacement où sont stockés les fichiers des dossiers 'Téléchargements', 'Documents'...\r\nWIT n'appliquera aucune fusion, ni déplacement des fichiers.";
            ToolTip1.SetToolTip(ListBUsbDisks, " ");
            // The list box's Tag is built from the Text of the group box GrpListBUsbD, not from
            // the list box's own Text, followed by a second line of description.
            ListBUsbDisks.Tag = GrpListBUsbD.Text + "\r\nLa sélection changera pour tous les dossiers.";
            ToolTip1.SetToolTip(GrpListManD, " ");
            GrpListManD.Tag = GrpListManD.Text + "\r\nChanger indépendamment chaque dossier utilisateur.";
            ToolTip1.SetToolTip(GrpLogon, " ");
            // The Logon group's Tag quotes the Text of two other checkboxes, CkDLockscreen and
            // CkDBLogonLoginImage, separated by " / ". Their captions are read at this moment,
            // before the language branch below.
            GrpLogon.Tag = "Logon : Si vous-voulez utiliser les options de personnalisation de Windows (à la une, album...) décochez :\r\n" + CkDLockscreen.Text + " / " + CkDBLogonLoginImage.Text;
            ToolTip1.SetToolTip(RD_PswNeverExp, " ");
            RD_PswNeverExp.Tag = RD_PswNeverExp.Text + " : Aucune demande de renouvellement de mot de passe utilisateur ne sera affichée (par défaut).\r\nPour tous les utilisateurs de ce PC.\r\n ";
            ToolTip1.SetToolTip(RD_PswYesExp, " ");
            RD_PswYesExp.Tag = RD_PswYesExp.Text + " : Une demande de renouvellement de mot de passe utilisateur s'affichera tous les 30 à 60 jours.\r\nPour tous les utilisateurs de ce PC.\r\n ";
            ToolTip1.SetToolTip(GrpContextMenu, " ");
            // A few group boxes, labels and tab pages get an empty Tag. They are still given a
            // one-space tooltip like the others.
            GrpContextMenu.Tag = "";
            ToolTip1.SetToolTip(Label_ExplorerRapid, " ");
            Label_ExplorerRapid.Tag = "";
            ToolTip1.SetToolTip(RB_RapidAccess, " ");
            // Each of the two radio buttons gets a Tag made of the label's Text, a space and the
            // radio button's own Text. The label's own Tag was left empty on the line above.
            RB_RapidAccess.Tag = Label_ExplorerRapid.Text + " " + RB_RapidAccess.Text;
            ToolTip1.SetToolTip(RB_This_PC, " ");
            RB_This_PC.Tag = Label_ExplorerRapid.Text + " " + RB_This_PC.Text;
            ToolTip1.SetToolTip(GrpServ, " ");
            GrpServ.Tag = "";
            ToolTip1.SetToolTip(TabLogon, " ");
            TabLogon.Tag = "";
            ToolTip1.SetToolTip(TabHosts, " ");
            TabHosts.Tag = "";
            ToolTip1.SetToolTip(LeftTabControl1, " ");
            LeftTabControl1.Tag = "";
            {
                // Holds the settings form instance so that the label write, the three comparisons
                // and the English branch all work on the same form object.
                var settings = My.MyProject.Forms.FormSettings;
                // The culture name is written into the settings form's About label, for example
                // "fr-FR" or "en-US". The comparisons that follow read it back from that label
                // rather than from CultureInfo again.
                settings.tCtrlSettings1About_lblLangageOS.Text = CultureInfo.CurrentUICulture.Name ;
                // CompareString with false compares the text exactly, case included, and returns 0
                // only on a full match. Only "fr-FR", "fr-BE" and "fr-CA" lead to "FR". A culture
                // such as "fr-CH", or the neutral "fr", falls through to the English branch.
                if (Operators.CompareString(settings.tCtrlSettings1About_lblLangageOS.Text, "fr-FR", false) == 0)
                {
                    LbLngs.Text = "FR";
                }
                else if (Operators.CompareString(settings.tCtrlSettings1About_lblLangageOS.Text, "fr-BE", false) == 0)
                {
                    LbLngs.Text = "FR";
                }
                else if (Operators.CompareString(settings.tCtrlSettings1About_lblLangageOS.Text, "fr-CA", false) == 0)
                {
                    LbLngs.Text = "FR";
                }
                else
                {
                    // Reached for every culture name other than the three French ones above.
                    LbLngs.Text = "EN";
                    // Runs after all the Tags above have been assigned. The Tags hold the French
                    // texts, and those composed from control Text values hold the captions as they
                    // were before this call.
                    Language.english();
                    settings.CmbLng.Text = "English";
                    // In the English case the language combo is set to "English", then disabled
                    // and hidden together with its label, so the language cannot be picked from
                    // the settings form. In the French cases the combo and its label are left as
                    // they are.
                    settings.CmbLng.Enabled = false;
                    settings.CmbLng.Visible = false;
                    settings.LbLangsSett.Visible = false;
                    // Sets the visible Text of the status label. The tab handlers below write
                    // their French hint to the status label's Tag, so they do not replace this
                    // English Text.
                    ToolStripStatusLabel.Text = "Hover over the various elements To Get a quick description.";
                }
            }
        }

        /// <summary>
        /// Gives TabErgo a two-line tooltip made of spaces, joined by Environment.NewLine, and
        /// resets the status label's Tag to the French hover hint. The handlers that follow repeat
        /// this for their own tab pages; the tab each one touches is named in its body, not in the
        /// handler's name.
        /// </summary>
        void TabPageSystem_Hand(Object sender, EventArgs e)
        {
            ToolTip1.SetToolTip(TabErgo, " " + Environment.NewLine + " ");
            // Only Tag is written here, so the text visible in the status bar is not changed by
            // this line.
            ToolStripStatusLabel.Tag = "Survolez les divers éléments pour avoir accès à une description rapide.";
        }

        /// <summary>
        /// Same reset as the handler above, applied to TabLogon. It replaces the single-space
        /// tooltip that TabLogon received during load.
        /// </summary>
        void TabPage2_Hand(Object sender, EventArgs e)
        {
            ToolTip1.SetToolTip(TabLogon, " " + Environment.NewLine + " ");
            ToolStripStatusLabel.Tag = "Survolez les divers éléments pour avoir accès à une description rapide.";
        }

        /// <summary>
        /// Same reset, applied to TabSecurity.
        /// </summary>
        void TabPage3_Hand(Object sender, EventArgs e)
        {
            ToolTip1.SetToolTip(TabSecurity, " " + Environment.NewLine + " ");
            ToolStripStatusLabel.Tag = "Survolez les divers éléments pour avoir accès à une description rapide.";
        }

        /// <summary>
        /// Same reset, applied to TabWindows.
        /// </summary>
        void TabPage4_Hand(Object sender, EventArgs e)
        {
            ToolTip1.SetToolTip(TabWindows, " " + Environment.NewLine + " ");
            ToolStripStatusLabel.Tag = "Survolez les divers éléments pour avoir accès à une description rapide.";
        }

        /// <summary>
        /// Same reset, applied to TabOther.
        /// </summary>
        void TabPage5_Hand(Object sender, EventArgs e)
        {
            ToolTip1.SetToolTip(TabOther, " " + Environment.NewLine + " ");
            ToolStripStatusLabel.Tag = "Survolez les divers éléments pour avoir accès à une description rapide.";
        }

        /// <summary>
        /// Same reset, applied to TabFunctions.
        /// </summary>
        void TabPage6_Hand(Object sender, EventArgs e)
        {
            ToolTip1.SetToolTip(TabFunctions, " " + Environment.NewLine + " ");
            ToolStripStatusLabel.Tag = "Survolez les divers éléments pour avoir accès à une description rapide.";
        }

        /// <summary>
        /// Same reset, applied to TabCreate.
        /// </summary>
        void TabPage9_Hand(Object sender, EventArgs e)
        {
            ToolTip1.SetToolTip(TabCreate, " " + Environment.NewLine + " ");
            ToolStripStatusLabel.Tag = "Survolez les divers éléments pour avoir accès à une description rapide.";
        }

        /// <summary>
        /// Runs whenever the selected tab changes, but reads LeftTabControl1 and only acts when its
        /// index is 2. Indexes start at zero, so that is the third tab. Any other selection returns
        /// without doing anything.
        /// </summary>
        void TabControl1_SelectedIndexChanged(Object sender, EventArgs e)
        {
            // BCD TAB
            if (LeftTabControl1.SelectedIndex == 2)
            {
                // When either RD_ClassicB or RD_ModernB is already checked, both branches are
                // empty and nothing runs. The status is derived only when neither radio button is
                // checked.
                if (RD_ClassicB.Checked)
                {
                }
                else if (RD_ModernB.Checked)
                {
                }
                else
                {
                    // Called each time the third tab is selected while both radio buttons remain
                    // unchecked. Once the call leaves one of them checked, later visits to the tab
                    // skip it.
                    DefineBcdEditStatus();
                }
            }
        }
    }
}
