' Applies a saved XML preset to the main form by streaming the file node by node. Each element
' whose name matches a known option sets the matching check box, radio button or text box on
' mForm, but only while that control is enabled. LoadXML drives the loop over one module-level
' reader. NextNode decides whether a pass needs a fresh Read or can reuse the node a content read
' already landed on. Nesting depth is not checked, so a known name is acted on wherever it
' appears, and unknown elements, text and whitespace fall through the Select unchanged.
Imports System.io

Module xmlSettings

    ''' <summary>
    ''' Replaced on each LoadXML call; it is disposed only when the loop runs to the end.
    ''' </summary>
    Private doc As System.Xml.XmlTextReader

    Public Sub LoadXML(xmlPath As String)

        ' Any DOCTYPE in the preset is skipped rather than processed.
        doc = New System.Xml.XmlTextReader(xmlPath) With {.DtdProcessing = System.Xml.DtdProcessing.Ignore}

        ' Malformed XML makes Read throw an XmlException, which leaves this method before Dispose
        ' is reached. A ReadInnerXml below leaves the reader on the next node, which the next pass
        ' tests (NextNode).
        Dim at As String = ""
        ' at starts empty, so the first pass always calls Read.
        While NextNode(doc, at)
            ' End tags carry the element name too, but one is only reached when its content was
            ' not read, which happens when the control was disabled, so the same Enabled test
            ' skips it again.
            Select Case doc.Name
                Case "Utils"
                    ' Only the exact text "true" ticks a box, so "True" or padded text is ignored.
                    ' A preset can tick options but never untick them. ReadInnerXml also moves the
                    ' reader past the element's end tag, onto the node the next pass tests.
                    If mForm.tCtrlMain1General_chkSoftsIum.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain1General_chkSoftsIum.Checked = True
                Case "OpenPlus"
                    If mForm.tCtrlMain1General_chkOpenPlusPlus.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain1General_chkOpenPlusPlus.Checked = True
                Case "ICC"
                    If mForm.tCtrlMain1General_chkICC.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain1General_chkICC.Checked = True
                Case "NPP"
                    If mForm.tCtrlMain1General_chkNPP.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain1General_chkNPP.Checked = True
                Case "TWK_IUM"
                    If mForm.tCtrlMain1General_chkTweaksIum.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain1General_chkTweaksIum.Checked = True
                Case "Custom_REG"
                    If mForm.tCtrlMain1General_chkCustomReg.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain1General_chkCustomReg.Checked = True

                ' These four map to radio buttons and are applied in document order, so when
                ' several say "true" the later ones are set after the earlier.
                Case "none"
                    If mForm.tCtrlMain1General_rdbServicesNone.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain1General_rdbServicesNone.Checked = True
                Case "minimum"
                    If mForm.tCtrlMain1General_rdbServicesMinimum.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain1General_rdbServicesMinimum.Checked = True
                Case "prudence"
                    If mForm.tCtrlMain1General_rdbServicesPrudence.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain1General_rdbServicesPrudence.Checked = True
                Case "maximum"
                    If mForm.tCtrlMain1General_rdbServicesMaximum.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain1General_rdbServicesMaximum.Checked = True

                Case "ComputerContextMenu"
                    If mForm.tCtrlMain1General_chkThisPCContextMenu.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain1General_chkThisPCContextMenu.Checked = True
                Case "takeownership"
                    If mForm.tCtrlMain1General_chkTakeOwnerShip.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain1General_chkTakeOwnerShip.Checked = True
                Case "controlpanel"
                    If mForm.tCtrlMain1General_chkControlPanel.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain1General_chkControlPanel.Checked = True
                Case "powermenu"
                    If mForm.tCtrlMain1General_chkPowerMenu.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain1General_chkPowerMenu.Checked = True

                Case "disable_Prefetch"
                    If mForm.tCtrlMain3Fonctions_chkPrefetchOff.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain3Fonctions_chkPrefetchOff.Checked = True
                Case "disable_Superfetch"
                    If mForm.tCtrlMain3Fonctions_chkSuperfetchOff.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain3Fonctions_chkSuperfetchOff.Checked = True
                Case "Disable_Cortana"
                    If mForm.tCtrlMain3Fonctions_chkCortanaOff.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain3Fonctions_chkCortanaOff.Checked = True
                Case "Disable_OneDrive"
                    If mForm.tCtrlMain3Fonctions_chkOneDriveOff.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain3Fonctions_chkOneDriveOff.Checked = True
                Case "Open_OpFeatures"
                    If mForm.tCtrlMain3Fonctions_chkStartOpFeatures.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain3Fonctions_chkStartOpFeatures.Checked = True
                Case "Extension_Picture_WPViewer"
                    If mForm.tCtrlMain3Fonctions_chkVisionneuseOn.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain3Fonctions_chkVisionneuseOn.Checked = True
                Case "add_StripMyRight"
                    If mForm.tCtrlMain3Fonctions_chkStripMyRightsOn.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain3Fonctions_chkStripMyRightsOn.Checked = True
                Case "disable_Security_Center"
                    If mForm.tCtrlMain3Fonctions_chkActionCenterOff.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain3Fonctions_chkActionCenterOff.Checked = True
                Case "disable_WinDefender"
                    If mForm.tCtrlMain3Fonctions_chkWinDefOff.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain3Fonctions_chkWinDefOff.Checked = True
                Case "Disable_Telemetry"
                    If mForm.tCtrlMain3Fonctions_chkDiagnosticOff.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain3Fonctions_chkDiagnosticOff.Checked = True
                Case "Disable_Browser_Choice"
                    If mForm.tCtrlMain3Fonctions_chkBrowserChoiceOff.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain3Fonctions_chkBrowserChoiceOff.Checked = True
                Case "theme"
                    If mForm.tCtrlMain3Fonctions_chkDesktopThemes.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlMain3Fonctions_chkDesktopThemes.Checked = True

                ' The three OEM text boxes below are read only while enabled, so a preset must put
                ' OEM_ON before Manufacturer, Model and SupportURL unless the boxes are already
                ' enabled. A value other than "true" leaves them as they are. Example: OEM_ON
                ' true, then Manufacturer X fills the box; in the reverse order, with the boxes
                ' disabled, Manufacturer is skipped.
                Case "OEM_ON"
                    If mForm.tCtrlMain4Autre_rdbInfosOEMOn.Enabled Then
                        If doc.ReadInnerXml = "true" Then
                            mForm.tCtrlMain4Autre_rdbInfosOEMOn.Checked = True
                            mForm.tCtrlMain4Autre_tbxManufacturer.Enabled = True
                            mForm.tCtrlMain4Autre_tbxModel.Enabled = True
                            mForm.tCtrlMain4Autre_tbxSupportURL.Enabled = True
                        End If
                    End If
                    '______________________________________________________________________________________
                Case "Manufacturer"
                    If mForm.tCtrlMain4Autre_tbxManufacturer.Enabled Then
                        ' Entities such as &amp; are converted. An empty element clears the box.
                        mForm.tCtrlMain4Autre_tbxManufacturer.Text = doc.ReadElementContentAsString
                    End If
                ' Like ReadInnerXml, ReadElementContentAsString leaves the reader after the end
                ' tag, so NextNode tests that node without another Read. It raises an XmlException
                ' if the element holds child elements.
                Case "Model"
                    If mForm.tCtrlMain4Autre_tbxModel.Enabled Then
                        mForm.tCtrlMain4Autre_tbxModel.Text = doc.ReadElementContentAsString
                    End If
                Case "SupportURL"
                    If mForm.tCtrlMain4Autre_tbxSupportURL.Enabled Then
                        mForm.tCtrlMain4Autre_tbxSupportURL.Text = doc.ReadElementContentAsString
                    End If
                    '______________________________________________________________________________________
                Case "No_Log"
                    ' The expert-mode option follows the same rule as the check boxes above.
                    If mForm.tCtrlSettings4ExpertMode_chkNoLogLANNOREL.Enabled Then If doc.ReadInnerXml = "true" Then mForm.tCtrlSettings4ExpertMode_chkNoLogLANNOREL.Checked = True

            End Select

        End While
        ' Reached only after NextNode reports the end of the document, which closes the file.
        doc.Dispose()

    End Sub

    ''' <summary>
    ''' Moves doc to the next node a pass tests, and returns False at the end. When a ReadInnerXml
    ''' in the pass before moved doc past its element, the node it stopped on comes next, without a
    ''' Read. at holds where the pass before began ("" before the first pass).
    ''' </summary>
    Friend Function NextNode(doc As System.Xml.XmlTextReader, ByRef at As String) As Boolean
        ' Example: on the first pass at is empty, so Read runs and lands on 1:2. If that pass read
        ' nothing, the position is still 1:2 and Read runs again. If a ReadInnerXml moved the
        ' reader to 3:1, the positions differ, so the node at 3:1 is tested as it is. Without this
        ' check, that node would be skipped.
        If (at = "" OrElse at = doc.LineNumber & ":" & doc.LinePosition) AndAlso Not doc.Read() Then Return False
        ' Records the start of this pass so the next call can tell whether the reader moved in
        ' between.
        at = doc.LineNumber & ":" & doc.LinePosition
        Return True
    End Function

End Module
