' Prepares the main form at startup from the portable components folder beside the executable and
' from the running system. isComplete and isBadSystem check that the component layout exists and
' that the OS version is one the form supports. SetLanguage, IsUpdate and IsConnectionAvailable
' handle language, the update check and network reachability. SetSettings is the main path: it
' deletes leftover files, adapts tabs and options to the OS, fills the checklists from folders and
' settings.xml, and raises warnings on splashForm. Module fields hold paths and OS strings built
' once from StartupPath, plus a registry key and an XML reader that are reused in sequence.
Imports System.Management
Imports System.Xml
Imports System.Collections.ObjectModel
Imports System.Net
Imports System.IO
Imports ryoSoft_Components

''' <summary>
''' Module-level fields are initialized once, when the module is first used, so every path and OS
''' string reflects the startup folder and the system at that moment.
''' </summary>
Module loadSettings
    ''' <summary>
    ''' cle and valeur are shared by both System Restore registry reads in SetSettings, and each
    ''' read overwrites them.
    ''' </summary>
    Dim cle As Microsoft.Win32.RegistryKey
    Dim valeur As Object
    ''' <summary>
    ''' Major and minor joined by a dot, for example major 6 and minor 1 gives "6.1". isBadSystem
    ''' and the OS Select in SetSettings compare against these exact strings.
    ''' </summary>
    Private Dim osVersion As String = Environment.OSVersion.Version.Major & "." &
        Environment.OSVersion.Version.Minor
    ''' <summary>
    ''' Service pack text. The code only tests whether it contains "Service Pack", so an empty value
    ''' fails that test and the system counts as unsupported.
    ''' </summary>
    Private Dim win7SP1 As String = Environment.OSVersion.ServicePack
    ''' <summary>
    ''' Full version string from My.Computer.Info. SetSettings later parses it with New Version to
    ''' compare the build component.
    ''' </summary>
    Private Dim OSW11 As String = My.Computer.Info.OSVersion
    ''' <summary>
    ''' Files in the startup folder that SetSettings deletes at each start if they are present.
    ''' </summary>
    Private Dim _update64 As String = Application.StartupPath & "\update64.exe"
    Private Dim _tempcmd As String = Application.StartupPath & "\temp.cmd"
    Private Dim _nnpLauncher As String = Application.StartupPath & "\composants\bin\npp_launcher.cmd"
    Private Dim _guidefcts As String = Application.StartupPath & "\guides\LANNOREL-Guide des fonctionnalités -FR.xps"
    Private Dim _guideutls As String = Application.StartupPath & "\guides\LANNOREL-Instructions d'utilisation -FR.xps"
    Private Dim _netF462 As String = Application.StartupPath & "\NetFramework.462-KB3151802-Web.exe"
    Private Dim _lannorel3400_64 As String = Application.StartupPath & "\DIumKit_3.4.0.0_64.exe"
    Private Dim _LANNOREL40 As String = Application.StartupPath & "\LANNOREL 4.0.exe"
    Private Dim _LANNOREL40270317 As String = Application.StartupPath & "\LANNOREL 4.0 270317.exe"
    Private Dim _LANNOREL40270317b As String = Application.StartupPath & "\LANNOREL_4.0_270317b.exe"
    Private Dim _LANNOREL40170402 As String = Application.StartupPath & "\LANNOREL_4.0_170402.exe"
    Private Dim _LANNOREL40170409 As String = Application.StartupPath & "\LANNOREL_4.0_170409.exe"
    Private Dim _LANNOREL40170413 As String = Application.StartupPath & "\LANNOREL_4.0_170413.exe"
    Private Dim _LANNOREL41171015 As String = Application.StartupPath & "\LANNOREL_4.1_171015.exe"
    Private Dim _LANNOREL42171026 As String = Application.StartupPath & "\LANNOREL_4.2_171026.exe"
    Private Dim _LANNOREL42171027 As String = Application.StartupPath & "\LANNOREL_4.2_171027.exe"
    Private Dim _LANNOREL42171104 As String = Application.StartupPath & "\LANNOREL_4.2_171104.exe"
    Private Dim _LANNOREL42171105 As String = Application.StartupPath & "\LANNOREL_4.2_171105.exe"
    Private Dim _LANNOREL431181008 As String = Application.StartupPath & "\LANNOREL_4.3.1_181008.exe"
    ''' <summary>
    ''' Intermediate and final app-list files. The Windows 10 branch of SetSettings deletes them
    ''' through these absolute paths once the list is loaded.
    ''' </summary>
    Private Dim _List_Mapps0 As String = Application.StartupPath & "\List_Mapps0.txt"
    Private Dim _List_Mapps As String = Application.StartupPath & "\List_Mapps.txt"
    ''' <summary>
    ''' Root of the portable components. isComplete checks its layout, and the language, settings,
    ''' hosts, firewall, package and module code all read from it.
    ''' </summary>
    Private Dim portablePath As String = Application.StartupPath & "\composants"
    ''' <summary>
    ''' SystemDrive holds a drive such as C:, so every path appended to it begins with a backslash.
    ''' </summary>
    Private Dim systemDrivePath As String = Environment.GetEnvironmentVariable("SystemDrive")
    Private Dim MyNameUser As String = Environment.GetEnvironmentVariable("USERNAME")

    Dim newVersion As String = "Une nouvelle version de Deployment Ium Kit est disponible !"
    Dim noVersion As String = "Vous utilisez la dernière version de Deployment Ium Kit."

    ''' <summary>
    ''' doc is opened twice on settings.xml in SetSettings, and each time it is disposed after its
    ''' loop.
    ''' </summary>
    Private Dim doc As XmlTextReader
    ''' <summary>
    ''' request, response and sr are module fields rather than locals, so they keep their last
    ''' values between IsUpdate calls.
    ''' </summary>
    Private Dim request As WebRequest
    Private Dim response As WebResponse
    Private Dim sr As IO.StreamReader
    ''' <summary>
    ''' Both versions are stored as integers built from dotted strings with the dots removed.
    ''' </summary>
    Private Dim thisVersion As Integer
    Private Dim webVersion As Integer

    ''' <summary>
    ''' Checks the root and seven subfolders, then settings.xml and two tools in bin, and returns
    ''' False at the first item that is missing. It returns True only when all eleven exist. The
    ''' Chocolatey folder that SetSettings scans is not among them.
    ''' </summary>
    Public Function isComplete() As Boolean
        If Not IO.Directory.Exists(portablePath) Then
            Return False
        ElseIf Not IO.Directory.Exists(portablePath & "\bin") Then
            Return False
        ElseIf Not IO.Directory.Exists(portablePath & "\hosts") Then
            Return False
        ElseIf Not IO.Directory.Exists(portablePath & "\firewall") Then
            Return False
        ElseIf Not IO.Directory.Exists(portablePath & "\lang") Then
            Return False
        ElseIf Not IO.Directory.Exists(portablePath & "\Modules") Then
            Return False
        ElseIf Not IO.Directory.Exists(portablePath & "\reg") Then
            Return False
        ElseIf Not IO.Directory.Exists(portablePath & "\sfx") Then
            Return False
        ElseIf Not IO.File.Exists(portablePath & "\settings.xml") Then
            Return False
        ElseIf Not IO.File.Exists(portablePath & "\bin\7z.exe") Then
            Return False
        ElseIf Not IO.File.Exists(portablePath & "\bin\SetACL.exe") Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Returns False for the supported cases: "6.1" with a service pack, "6.3" and "10.0". Any
    ''' other string returns True, for example "6.2", or "6.1" whose service pack text lacks
    ''' "Service Pack".
    ''' </summary>
    Public Function isBadSystem() As Boolean
        If osVersion = "6.1" _
        AndAlso win7SP1.Contains("Service Pack") Then
            Return False
        ElseIf osVersion = "6.3" Then
            Return False
        ElseIf osVersion = "10.0" Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' French applies only to fr-FR, fr-BE and fr-CA, so fr-CH, for example, takes the English
    ''' branch. The French branch loads no file, so the French text is whatever the form already
    ''' holds.
    ''' </summary>
    Public Sub SetLanguage()
        Dim uiLang As String = My.Application.Culture.ToString
        If uiLang = "fr-FR" _
            OrElse uiLang = "fr-BE" _
            OrElse uiLang = "fr-CA" Then
            MsgBox("fr")
            mForm.tCtrlSettings4Settings_cbxLang.Text = "Français"
        Else
            MsgBox("english")
            mForm.tCtrlSettings4Settings_cbxLang.Text = "English"
            ' Language.Other receives the path of the English language file, which must exist
            ' under the lang folder.
            Language.Other(portablePath & "\lang\english.xml")
            mForm.tCtrlSettings1About_lblTraduction.Visible = False
            mForm.tCtrlSettings1About_lblTraducteur.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Reads a version string from the update server, compares it with the running assembly version
    ''' and records the outcome in Language flags. The return value follows the same flag.
    ''' </summary>
    Public Function IsUpdate() As Boolean
        Try
            request = WebRequest.Create("http://updates.example/updates/LANNOREL/vers.txt")
            response = request.GetResponse
            sr = New IO.StreamReader(response.GetResponseStream)

            ' The update label becomes visible as soon as the response stream is open, before the
            ' comparison is made.
            mForm.tCtrlSettings2Update_lblUpdate.Visible = True

            thisVersion = My.Application.Info.Version.ToString.Replace(".", "")
            webVersion = sr.ReadToEnd.Replace(".", "")
            If webVersion > thisVersion Then
                Language.isUpdate = False
                Return False
            End If
        Catch ex As Exception
            ' On any failure only noConnexion is set. Execution then continues after the Try and
            ' reaches the True return below.
            Language.noConnexion = True
        Finally
            If response IsNot Nothing Then
                response.Close()
            End If
            If sr IsNot Nothing Then
                sr.Close()
            End If
        End Try
        ' Reached when the server version is equal or lower, or after an exception was caught.
        Language.isUpdate = True
        Return True
    End Function
    ''' <summary>
    ''' Returns True only if a request to a public web site yields a response. Any exception,
    ''' including a timeout or an HTTP error status, gives False. SetSettings uses the result to
    ''' enable or disable the package tab.
    ''' </summary>
    Public Function IsConnectionAvailable() As Boolean
        Dim objUrl As New Uri("http://www.google.fr")
        ' Setup WebRequest
        Dim objWebReq As System.Net.WebRequest
        objWebReq = System.Net.WebRequest.Create(objUrl)
        Dim objResp As System.Net.WebResponse
        Try
            'Get Response
            objResp = objWebReq.GetResponse
            'Close Response
            objResp.Close()
            objResp = Nothing
            Return True
        Catch ex As Exception
            'Connection issue...
            objResp = Nothing
            objWebReq = Nothing
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Ajoute les listes de framworks, mikits et hosts à installer.
    ''' </summary>
    Public Sub SetSettings()
        ' The main form size is fixed first, before tabs are removed and lists are filled.
        mForm.Size = New Size(750, 548)

        'Suppression des fichiers inutiles du logiciel
        If IO.File.Exists(_update64) Then
            IO.File.Delete(_update64)
        End If
        If IO.File.Exists(_tempcmd) Then
            IO.File.Delete(_tempcmd)
        End If
        If IO.File.Exists(_nnpLauncher) Then
            IO.File.Delete(_nnpLauncher)
        End If
        If IO.File.Exists(_guidefcts) Then
            IO.File.Delete(_guidefcts)
        End If
        If IO.File.Exists(_guideutls) Then
            IO.File.Delete(_guideutls)
        End If
        If IO.File.Exists(_netF462) Then
            IO.File.Delete(_netF462)
        End If
        If IO.File.Exists(_lannorel3400_64) Then
            IO.File.Delete(_lannorel3400_64)
        End If
        If IO.File.Exists(_LANNOREL40) Then
            IO.File.Delete(_LANNOREL40)
        End If
        If IO.File.Exists(_LANNOREL40270317) Then
            IO.File.Delete(_LANNOREL40270317)
        End If
        If IO.File.Exists(_LANNOREL40270317b) Then
            IO.File.Delete(_LANNOREL40270317b)
        End If
        If IO.File.Exists(_LANNOREL40170402) Then
            IO.File.Delete(_LANNOREL40170402)
        End If
        If IO.File.Exists(_LANNOREL40170409) Then
            IO.File.Delete(_LANNOREL40170409)
        End If
        If IO.File.Exists(_LANNOREL40170413) Then
            IO.File.Delete(_LANNOREL40170413)
        End If
        If IO.File.Exists(_LANNOREL41171015) Then
            IO.File.Delete(_LANNOREL41171015)
        End If
        If IO.File.Exists(_LANNOREL42171026) Then
            IO.File.Delete(_LANNOREL42171026)
        End If
        If IO.File.Exists(_LANNOREL42171027) Then
            IO.File.Delete(_LANNOREL42171027)
        End If
        If IO.File.Exists(_LANNOREL42171104) Then
            IO.File.Delete(_LANNOREL42171104)
        End If
        If IO.File.Exists(_LANNOREL42171105) Then
            IO.File.Delete(_LANNOREL42171105)
        End If
        If IO.File.Exists(_LANNOREL431181008) Then
            IO.File.Delete(_LANNOREL431181008)
        End If
        If IO.File.Exists(Application.StartupPath & "\LANNOREL_4.4.0_190901.exe") Then
            IO.File.Delete(Application.StartupPath & "\LANNOREL_4.4.0_190901.exe")
        End If
        If IO.File.Exists(Application.StartupPath & "\LANNOREL_4.5.0_190920.exe") Then
            IO.File.Delete(Application.StartupPath & "\LANNOREL_4.5.0_190920.exe")
        End If
        If IO.File.Exists(Application.StartupPath & "\LANNOREL_4.6.0_211126.exe") Then
            IO.File.Delete(Application.StartupPath & "\LANNOREL_4.6.0_211126.exe")
        End If
        If IO.File.Exists(Application.StartupPath & "\LANNOREL_4.6.0.1_220629.exe") Then
            IO.File.Delete(Application.StartupPath & "\LANNOREL_4.6.0.1_220629.exe")
        End If
        If IO.File.Exists(Application.StartupPath & "\LANNOREL_4.7.0.0_220727.exe") Then
            IO.File.Delete(Application.StartupPath & "\LANNOREL_4.7.0.0_220727.exe")
        End If
        If IO.File.Exists(Application.StartupPath & "\LANNOREL_4.7.1.0_220727.exe") Then
            IO.File.Delete(Application.StartupPath & "\LANNOREL_4.7.1.0_220727.exe")
        End If
        If IO.File.Exists(Application.StartupPath & "\LANNOREL_4.7.2.0_221010.exe") Then
            IO.File.Delete(Application.StartupPath & "\LANNOREL_4.7.2.0_221010.exe")
        End If
        If IO.File.Exists(Application.StartupPath & "\LANNOREL_4.7.3.0_221114.exe") Then
            IO.File.Delete(Application.StartupPath & "\LANNOREL_4.7.3.0_221114.exe")
        End If
        If IO.File.Exists(Application.StartupPath & "\LANNOREL_4.7.4.0_221130.exe") Then
            IO.File.Delete(Application.StartupPath & "\LANNOREL_4.7.4.0_221130.exe")
        End If
        If IO.File.Exists(Application.StartupPath & "\LANNOREL_4.7.5.0_221214.exe") Then
            IO.File.Delete(Application.StartupPath & "\LANNOREL_4.7.5.0_221214.exe")
        End If
        If IO.File.Exists(Application.StartupPath & "\LANNOREL_4.7.5.1_221214.exe") Then
            IO.File.Delete(Application.StartupPath & "\LANNOREL_4.7.5.1_221214.exe")
        End If
        If IO.File.Exists(Application.StartupPath & "\LANNOREL_4.7.5.2_221214.exe") Then
            IO.File.Delete(Application.StartupPath & "\LANNOREL_4.7.5.2_221214.exe")
        End If
        If IO.File.Exists(Application.StartupPath & "\LANNOREL_4.8.0.0_221214.exe") Then
            IO.File.Delete(Application.StartupPath & "\LANNOREL_4.8.0.0_221214.exe")
        End If
        If IO.File.Exists(Application.StartupPath & "\LANNOREL_4.8.1.0_230401.exe") Then
            IO.File.Delete(Application.StartupPath & "\LANNOREL_4.8.1.0_230401.exe")
        End If
        If IO.File.Exists(Application.StartupPath & "\LANNOREL_4.8.2.0_230601.exe") Then
            IO.File.Delete(Application.StartupPath & "\LANNOREL_4.8.2.0_230601.exe")
        End If
        If IO.File.Exists(Application.StartupPath & "\LANNOREL_4.8.2.1_230601.exe") Then
            IO.File.Delete(Application.StartupPath & "\LANNOREL_4.8.2.1_230601.exe")
        End If
        If IO.File.Exists(Application.StartupPath & "\LANNOREL_4.8.2.2_231112.exe") Then
            IO.File.Delete(Application.StartupPath & "\LANNOREL_4.8.2.2_231112.exe")
        End If
        If IO.File.Exists(Application.StartupPath & "\LANNOREL_4.8.2.3_240216.exe") Then
            IO.File.Delete(Application.StartupPath & "\LANNOREL_4.8.2.3_240216.exe")
        End If

        'Suppression du résidu de scripts
        If IO.Directory.Exists(systemDrivePath & "\Windows\Setup\Scripts\Lannorel_tmp") Then
            ' Recursive delete of the temporary scripts folder under the Windows setup scripts
            ' directory. It needs write access to that system folder.
            IO.Directory.Delete(systemDrivePath & "\Windows\Setup\Scripts\Lannorel_tmp", True)
        End If

        'Si logs Is Exists: bouton de suppression actif
        If IO.Directory.Exists(Application.StartupPath & "\logs") Then
            mForm.tCtrlSettings4Settings_btnRmLogs.Enabled = True
        End If

        'Renseigne l'OS, le langage, la version de LANNOREL
        mForm.tCtrlSettings1About_lblVersionOS.Text = My.Computer.Info.OSFullName
        mForm.tCtrlSettings1About_lblVersionLANNOREL.Text = String.Format("Version LANNOREL {0}", My.Application.Info.Version)
        mForm.tCtrlSettings1About_lblLangageOS.Text = Globalization.CultureInfo.CurrentUICulture.Name

        'Renseigne le langage par rapport au langage de l'OS,
        'Définit le lang par défaut
        If mForm.tCtrlSettings1About_lblLangageOS.Text = "fr-FR" Then
            mForm.tCtrlSettings4Settings_cbxLang.Text = "Français"
            mForm.LbLngs.Text = "FR"
        ElseIf mForm.tCtrlSettings1About_lblLangageOS.Text = "fr-BE" Then
            mForm.tCtrlSettings4Settings_cbxLang.Text = "Français"
            mForm.LbLngs.Text = "FR"
        ElseIf mForm.tCtrlSettings1About_lblLangageOS.Text = "fr-CA" Then
            mForm.tCtrlSettings4Settings_cbxLang.Text = "Français"
            mForm.LbLngs.Text = "FR"
        Else
            mForm.tCtrlSettings4Settings_cbxLang.Text = "English"
            mForm.LbLngs.Text = "EN"
            Language.Other(portablePath & "\lang\english.xml")
            mForm.tCtrlSettings1About_lblTraduction.Visible = False
            mForm.tCtrlSettings1About_lblTraducteur.Visible = False
        End If

        'Si le dossier Modules(et sf modules) est vide alors le tabPage module est supprimé
        Dim Directory As String = (Application.StartupPath & "\composants\Modules")
            ' Dir returns an empty string when nothing matches. The first test covers a missing
            ' Modules folder and the second covers no match inside it; either one removes the
            ' modules tab.
            If Dir(Directory, vbDirectory) = "" Then
                mForm.tCtrlMain.TabPages.Remove(mForm.tCtrlMain5Modules)
            Else
                If Dir(Directory & "\*.*", vbDirectory) = "" Then
                    mForm.tCtrlMain.TabPages.Remove(mForm.tCtrlMain5Modules)
                End If
            End If

        'Vérifie la version de l'OS, grise les composants obsolètes, et active/désactive les faux valeurs du Lannorel
        Dim obj As ryoSoft_Components.ryoSoftCheckbox
        Dim objGB As ryoSoft_Components.ryoSoftGroupBox
        ' Each case removes the tabs that do not apply to that OS and greys out options. A "6.1"
        ' without a service pack, or any other string, matches no branch and leaves the form as
        ' designed.
        Select Case osVersion

            Case "6.1" 'Windows 7
                If win7SP1.Contains("Service Pack") Then
                    ' Checkboxes on the Windows 8 tab are disabled before the tab itself is
                    ' removed.
                    For Each obj In mForm.tCtrlMain6Win8.Controls.OfType(Of ryoSoftCheckbox)()
                        obj.Enabled = False
                    Next
                    mForm.tCtrlMain.TabPages.Remove(mForm.tCtrlMain6Win8)
                    mForm.tCtrlMain.TabPages.Remove(mForm.tCtrlMain8W10)
                    mForm.tCtrlMain3Fonctions_chkCortanaOff.Enabled = False
                    mForm.tCtrlMain3Fonctions_chkOneDriveOff.Enabled = False
                    mForm.tCtrlMain3Fonctions_chkStartOpFeatures.Enabled = False
                    mForm.tCtrlMain3Fonctions_chkConfidOff.Enabled = False
                    mForm.tCtrlMain3Fonctions_chkBackgApps.Enabled = False

                    ' For each component pair, On is enabled only when the component's file or
                    ' folder is absent, and Off only when it is present. The user can therefore
                    ' pick only the opposite of the current state.
                    If IO.File.Exists(systemDrivePath & "\Program Files\Windows Sidebar\sidebar.exe") Then
                        mForm.tCtrlMain2Composants_chkGadgetsOn.Enabled = False
                        mForm.tCtrlMain2Composants_chkGadgetsOff.Enabled = True
                    Else
                        mForm.tCtrlMain2Composants_chkGadgetsOn.Enabled = True
                        mForm.tCtrlMain2Composants_chkGadgetsOff.Enabled = False
                    End If
                    If IO.Directory.Exists(systemDrivePath & "\Program Files\Microsoft Games\More Games") Then
                        mForm.tCtrlMain2Composants_chkGamesOn.Enabled = False
                        mForm.tCtrlMain2Composants_chkGamesOff.Enabled = True
                    Else
                        mForm.tCtrlMain2Composants_chkGamesOn.Enabled = True
                        mForm.tCtrlMain2Composants_chkGamesOff.Enabled = False
                    End If
                    If IO.File.Exists(systemDrivePath & "\Program Files\Common Files\Microsoft Shared\ink\TabTip.exe") Then
                        mForm.tCtrlMain2Composants_chkTabletPCOn.Enabled = False
                        mForm.tCtrlMain2Composants_chkTabletPCOff.Enabled = True
                    Else
                        mForm.tCtrlMain2Composants_chkTabletPCOn.Enabled = True
                        mForm.tCtrlMain2Composants_chkTabletPCOff.Enabled = False
                    End If
                    If IO.File.Exists(systemDrivePath & "\Windows\ehome\ehshell.exe") Then
                        mForm.tCtrlMain2Composants_chkWMCOn.Enabled = False
                        mForm.tCtrlMain2Composants_chkWMCOff.Enabled = True
                    Else
                        mForm.tCtrlMain2Composants_chkWMCOn.Enabled = True
                        mForm.tCtrlMain2Composants_chkWMCOff.Enabled = False
                    End If
                    If IO.File.Exists(systemDrivePath & "\Program files\Windows Media Player\wmplayer.exe") Then
                        mForm.tCtrlMain2Composants_chkWMPOn.Enabled = False
                        mForm.tCtrlMain2Composants_chkWMPOff.Enabled = True
                    Else
                        mForm.tCtrlMain2Composants_chkWMPOn.Enabled = True
                        mForm.tCtrlMain2Composants_chkWMPOff.Enabled = False
                    End If
                End If

            Case "6.3" 'Windows 8.1
                ' On 8.1 the components group boxes are disabled and their tab is removed together
                ' with the Windows 10 tab. Individual Windows 10 and Windows 8 app options are
                ' then greyed out.
                For Each objGB In mForm.tCtrlMain2Composants.Controls.OfType(Of ryoSoftGroupBox)()
                    objGB.Enabled = False
                Next
                mForm.tCtrlMain.TabPages.Remove(mForm.tCtrlMain2Composants)
                mForm.tCtrlMain.TabPages.Remove(mForm.tCtrlMain8W10)
                mForm.tCtrlMain3Fonctions_chkCortanaOff.Enabled = False
                mForm.tCtrlMain3Fonctions_chkOneDriveOff.Enabled = False
                mForm.tCtrlMain3Fonctions_chkConfidOff.Enabled = False
                mForm.tCtrlMain3Fonctions_chkBackgApps.Enabled = False
                mForm.tCtrlMain6Win8_chkCamera.Enabled = False
                mForm.tCtrlMain6Win8_chkMsSkyDrive.Enabled = False
                mForm.tCtrlMain6Win8_chkWindowsPhotos.Enabled = False
                mForm.tCtrlMain6Win8_chkSkype.Enabled = False

            Case "10.0" 'Windows 10
                ' On Windows 10 both the components tab and the Windows 8 tab are emptied of
                ' active controls and removed. The modern-app list is then built from the
                ' installed packages.
                For Each objGB In mForm.tCtrlMain2Composants.Controls.OfType(Of ryoSoftGroupBox)()
                    objGB.Enabled = False
                Next
                mForm.tCtrlMain.TabPages.Remove(mForm.tCtrlMain2Composants)
                Dim objRB As ryoSoft_Components.ryoSoftCheckbox
                For Each objRB In mForm.tCtrlMain6Win8.Controls.OfType(Of ryoSoftCheckbox)()
                    objRB.Enabled = False
                Next
                mForm.tCtrlMain.TabPages.Remove(mForm.tCtrlMain6Win8)
                mForm.tCtrlMain3Fonctions_chkActionCenterOff.Enabled = False

                'Commandes Powershell! Récupération de la liste des Mapps & Tri.
                'Ajout des Mapps dans list_Mapps.txt
                RunScript("Get-AppxPackage | Select Name > List_Mapps0.txt")

                Try
                    ' Shell with Wait set to True blocks until the script exits. List_Mapps.txt
                    ' must exist afterwards, or the reads below throw. A failure to launch only
                    ' shows the message and continues.
                    Shell(portablePath & "\bin\sorting-mapps.cmd", AppWinStyle.Hide, True)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

                Dim items = New HashSet(Of String)
                Dim Content = File.ReadAllLines("List_Mapps.txt").Distinct.ToList

                ' Lines are added to a HashSet so that duplicates collapse, and the file is then
                ' overwritten with that distinct set.
                Using sr = New StreamReader("List_Mapps.txt")
                    While sr.Peek() >= 0
                        items.Add(sr.ReadLine)
                    End While
                End Using

                Using sw = New StreamWriter("List_Mapps.txt")
                    For Each item In items
                        sw.WriteLine(item)
                    Next
                End Using

                'Ajout de la liste des Mapps dans chklbxMAW10 de l'UI
                Dim readMAW10 As String() = IO.File.ReadAllLines("List_Mapps.txt")
                mForm.tCtrlMain8W10Apps_chklbxMAW10.Items.AddRange(readMAW10)
                ' Together these three calls remove the first three original lines. With items a,
                ' b, c, d: RemoveAt(0) leaves b, c, d; RemoveAt(1) leaves b, d; RemoveAt(0) leaves
                ' d. With fewer than three items, one of the calls throws.
                mForm.tCtrlMain8W10Apps_chklbxMAW10.Items.RemoveAt(0)
                mForm.tCtrlMain8W10Apps_chklbxMAW10.Items.RemoveAt(1)
                mForm.tCtrlMain8W10Apps_chklbxMAW10.Items.RemoveAt(0)

                ' The select button and the green description text are applied only when at least
                ' one app remains after the three removals.
                If mForm.tCtrlMain8W10Apps_chklbxMAW10.Items.Count > 0 Then
                    mForm.tCtrlMain8_btnSelectAll.Enabled = True
                    mForm.tCtrlMain8W10_lblDescription.ForeColor = Color.FromArgb(192, 255, 192)
                    Select Case mForm.LbLngs.Text
                        Case "FR"
                            mForm.tCtrlMain8W10_lblDescription.Text = "Sélectionnez les Modern Apps à supprimer"
                        Case Else
                            mForm.tCtrlMain8W10_lblDescription.Text = "Select Modern Apps to remove"
                    End Select
                End If

                If IO.File.Exists(_List_Mapps0) Then
                    IO.File.Delete(_List_Mapps0)
                End If
                If IO.File.Exists(_List_Mapps) Then
                    IO.File.Delete(_List_Mapps)
                End If

        End Select

        'Active STM11
        Select Case New Version(OSW11)
            ' Version comparison goes component by component, so "10.0.22000.0" is below
            ' 10.0.22621.0 and leaves the box disabled, while "10.0.22631.0" enables it. This runs
            ' on every OS, and a string that New Version cannot parse throws.
            Case Is >= New Version(10, 0, 22621, 0)
                mForm.tCtrlMain3Fonctions_chkSTM11.Enabled = True
        End Select

        'utilise le fichier de config xml pour choisir le langage pour la forcer au Lannorel
        doc = New XmlTextReader(portablePath & "\settings.xml")
        Dim at As String = ""
        While xmlSettings.NextNode(doc, at)
            ' ReadInnerXml consumes the whole element and leaves the reader on the next node. The
            ' second If below therefore tests that following node, not the one matched here, and
            ' the next pass tests the node it ends on without a Read.
            If (doc.Name = "language" _
                AndAlso doc.ReadInnerXml = "french") Then
                mForm.tCtrlSettings4Settings_cbxLang.Text = "Français"
                mForm.tCtrlSettings4Settings_lblLangForceR.Text = "french"
            End If
            If (doc.Name = "default_selection" _
                AndAlso doc.ReadInnerXml = "true") Then
                mForm.tCtrlSettings4Settings_lblDefSelectionR.Text = "true"
                ' The default selection file is loaded at the moment the flag is seen, while the
                ' settings reader is still open.
                xmlSettings.LoadXML(portablePath & "\selection_def.xml")
            End If
        End While
        doc.Dispose()

        'Si CCleaner existe Activation de la coche "lannorel" et grise la coche de suprression
        If IO.File.Exists(systemDrivePath & "\Softs'Ium\CCleaner\CCleaner.exe") Then
            mForm.tCtrlMain1General_pbxWarning.Visible = True
            mForm.tCtrlMain1General_chkSoftsIum.Checked = False
            mForm.tCtrlMain1General_chkOpenPlusPlus.Checked = False
        End If

        ''''''''''''''''
        'HOSTS
        ''''''''''''''''
        Dim HostsFileCollection As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(
            portablePath & "\hosts\", Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories,
            "*.host", "*.txt")
        For Each hostFile As String In HostsFileCollection
            mForm.hostsList.Add(hostFile)

            'ajout des fichiers hosts dans la listbox
            mForm.tCtrlMain4Autre_chklbxHosts.Items.Add(IO.Path.GetFileNameWithoutExtension(hostFile))
        Next

        ''''''''''''''''
        'Firewall
        ''''''''''''''''
        Dim firewallCollection As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(
                       portablePath & "\firewall\", Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories,
                       "*.ini")

        ' Same scheme as hosts for .ini files: the paths go into firewalllist and the bare names
        ' into the firewall checklist, appended in matching order.
        For Each firewallFile As String In firewallCollection
            mForm.firewalllist.Add(firewallFile)

            'ajout des fichiers firewall dans la listbox
            mForm.tCtrlMain4Autre_chklbxFirewall.Items.Add(IO.Path.GetFileNameWithoutExtension(firewallFile))
        Next

        ''''''''''''''''''
        'Chocolatey
        ''''''''''''''''''
        Dim chocoFileCollections As String() = System.IO.Directory.GetFiles(
                       portablePath & "\Chocolatey", "*.cmd", SearchOption.AllDirectories)

        For Each ChocoFile As String In chocoFileCollections
            mForm.chocoList.Add(ChocoFile)

            'ajout des packages Chocolatey dans la listbox
            mForm.tCtrlMain4bChoco_chklbxChocos.Items.Add(IO.Path.GetFileNameWithoutExtension(ChocoFile))
        Next

        'Active le bouton de sélection si des packages Chocolatey sont présents
        If mForm.tCtrlMain4bChoco_chklbxChocos.Items.Count > 0 Then
            mForm.tCtrlMain4bChoco_btnChocoSelectAll.Enabled = True

            Select Case My.Application.Culture.ToString()
                Case "fr-FR", "fr-BE", "fr-CA"
                Case Else
            End Select
        End If

        ''''''''''''''''''
        'Mikit modules
        ''''''''''''''''''
        Dim mikitFileCollections As String() = System.IO.Directory.GetFiles(
            portablePath & "\Modules", "*.cmd", SearchOption.AllDirectories)

        ' The Modules folder exists whenever isComplete passed. Each .cmd path goes into mikitList
        ' and its bare name into the modules checklist, in the same order.
        For Each mikitFile As String In mikitFileCollections
            mForm.mikitList.Add(mikitFile)

            'ajout des fichiers module dans la listbox
            mForm.tCtrlMain5Modules_chklbxModules.Items.Add(IO.Path.GetFileNameWithoutExtension(mikitFile))
        Next

        'Active les boutons Mikit si des modules sont dans le dossier modules
        If mForm.tCtrlMain5Modules_chklbxModules.Items.Count > 0 Then
            mForm.tCtrlMain5Modules_btnMikitSelectAll.Enabled = True
            mForm.tCtrlMain5Modules_btnMikitRemoveAll.Enabled = True

            mForm.tCtrlMain5Modules_lblModules.ForeColor = Color.FromArgb(192, 255, 192)

            Select Case mForm.LbLngs.Text
                Case "FR"
                    mForm.tCtrlMain5Modules_lblModules.Text = "Liste des modules prêts à être installés"
                Case Else
                    mForm.tCtrlMain5Modules_lblModules.Text = "List of ready-to-install modules"
            End Select

            'Popup Warning
            Control.CheckForIllegalCrossThreadCalls = False
            splashForm.splsh_pb_warning.Visible = True
            splashForm.lblnbrWarng.Visible = True
            ' The warning counter lives only in the label text, so it must hold an integer, or
            ' Convert.ToInt32 throws. For example, "1" becomes "2". Each of the three warning
            ' blocks adds one.
            Dim Warngg As Integer = Convert.ToInt32(splashForm.lblnbrWarng.Text)
            Warngg = Warngg + 1
            splashForm.lblnbrWarng.Text = Warngg.ToString
            ' Left at 0 brings the settings tab control into view. The options button shows a back
            ' arrow, the menu strip is hidden and the warnings tab is selected, with only the
            ' relevant panel made visible.
            mForm.tCtrlSettings.Left = 0
            mForm.mFormTheme_btnOptions.Text = "↩"
            mForm.mFormTheme_MenuStrip.Visible = False
            mForm.tCtrlSettings3Warnings_Pn_Mikit.Visible = True
            mForm.tCtrlSettings.SelectedTab = mForm.tCtrlSettings3Warnings
        End If

        ' Without a connection, the package tab is disabled and the network panel joins the
        ' warnings.
        If IsConnectionAvailable() Then
            mForm.tCtrlMain4bChoco.Enabled = True
        Else
            mForm.tCtrlMain4bChoco.Enabled = False

            'Popup Warning
            Control.CheckForIllegalCrossThreadCalls = False
            splashForm.splsh_pb_warning.Visible = True
            splashForm.lblnbrWarng.Visible = True
            Dim Warngg As Integer = Convert.ToInt32(splashForm.lblnbrWarng.Text)
            Warngg = Warngg + 1
            splashForm.lblnbrWarng.Text = Warngg.ToString
            mForm.tCtrlSettings.Left = 0
            mForm.mFormTheme_btnOptions.Text = "↩"
            mForm.mFormTheme_MenuStrip.Visible = False
            mForm.tCtrlSettings3Warnings_Pn_NetworkC.Visible = True
            mForm.tCtrlSettings.SelectedTab = mForm.tCtrlSettings3Warnings
        End If

        ' Creates the System Restore key under HKLM when it is absent, so the reads below find a
        ' key. Writing under HKLM requires administrator rights.
        If Microsoft.Win32.Registry.LocalMachine.OpenSubKey(
             "SOFTWARE\Microsoft\Windows NT\CurrentVersion\SystemRestore") Is Nothing Then
            My.Computer.Registry.LocalMachine.CreateSubKey(
                   "SOFTWARE\Microsoft\Windows NT\CurrentVersion\SystemRestore")
        End If
        ' Second pass over settings.xml, using plain Read calls and looking only for the
        ' warning_system_restore element.
        doc = New XmlTextReader(portablePath & "\settings.xml")
        While doc.Read()
            If (doc.Name = "warning_system_restore" _
                AndAlso doc.ReadInnerXml = "true") Then
                cle = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(
                   "SOFTWARE\Microsoft\Windows NT\CurrentVersion\SystemRestore")
                If cle IsNot Nothing Then
                    ' A missing RPSessionInterval value comes back as Nothing, and CInt(Nothing)
                    ' is 0. An absent value is therefore treated like 0 and raises the restore
                    ' warning.
                    valeur = cle.GetValue("RPSessionInterval")

                    If CInt(valeur) = 0 Then
                        'Popup Warning
                        Control.CheckForIllegalCrossThreadCalls = False
                        splashForm.splsh_pb_warning.Visible = True
                        splashForm.lblnbrWarng.Visible = True
                        Dim Warngg As Integer = Convert.ToInt32(splashForm.lblnbrWarng.Text)
                        Warngg = Warngg + 1
                        splashForm.lblnbrWarng.Text = Warngg.ToString
                        mForm.tCtrlSettings.Left = 0
                        mForm.mFormTheme_btnOptions.Text = "↩"
                        mForm.mFormTheme_MenuStrip.Visible = False
                        mForm.tCtrlSettings3Warnings_Pn_Restore.Visible = True
                        mForm.tCtrlSettings.SelectedTab = mForm.tCtrlSettings3Warnings
                    End If
                End If
                cle.Close()
            End If
        End While
        doc.Dispose()

        'grise la coche point de restauration si le systemère de restauration est désactivée.
        cle = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(
                   "SOFTWARE\Microsoft\Windows NT\CurrentVersion\SystemRestore")
        If cle IsNot Nothing Then
            valeur = cle.GetValue("RPSessionInterval")

            If CInt(valeur) = 0 Then
                mForm.mFormTheme_chkCreateRestorePoint.Checked = False
                mForm.mFormTheme_chkCreateRestorePoint.Enabled = False
            End If
        End If
        cle.Close()


        ' The FR case leaves the three warning labels with their existing text, and every other
        ' language gets the English text below. This relies on LbLngs being set earlier in
        ' SetSettings.
        Select Case mForm.LbLngs.Text
            Case "FR"

            Case Else
                mForm.tCtrlSettings3Warnings_lblMikit.Text =
                "Mikit modules:" & vbCrLf &
                "Chocolatey package support makes most of the Mikit modules obsolete." & vbCrLf &
                "Chocolatey allows you to download the latest versions of software at the time of" & vbCrLf &
                "installation of Deployement Ium Kit unlike Mikit modules."

                mForm.tCtrlSettings3Warnings_lblNetworkC.Text =
                "Internet connection:" & vbCrLf &
                "No internet connection detected. The verification of the update and the installation of Chocolatey" & vbCrLf &
                "will not be possible."

                mForm.tCtrlSettings3Warnings_lblRestore.Text =
                "System restore:" & vbCrLf &
                "System restore seems disabled, it is recommended that you enable it to maintain a restore point."
        End Select
    End Sub
    ''' <summary>
    ''' Starts PowerShell hidden with Command as its whole argument string and blocks until it
    ''' exits. No output or exit code is read. No working directory is set, so the process inherits
    ''' the current directory, which is where relative output files such as List_Mapps0.txt are
    ''' written.
    ''' </summary>
    Private Sub RunScript(ByVal Command As String)
        Dim Run As Process = New Process
        Run.StartInfo.UseShellExecute = False
        Run.StartInfo.CreateNoWindow = True
        Run.StartInfo.FileName = "PowerShell.exe"
        Run.StartInfo.Arguments = Command
        Run.Start()
        Run.WaitForExit()
    End Sub
End Module
