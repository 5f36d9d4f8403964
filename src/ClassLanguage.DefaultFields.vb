Option Explicit On
Option Strict On

Partial Public Class ClassLanguage

#Region " JpClassLanguage.vb で定義されているメンバー "

#Region " General AREA"

#Region " Japanese "

#Region " FORM "

#Region " Menu Strip "

#Region " File "
    ''' <summary>
    ''' In menu item text, an ampersand marks the following letter as the Alt access key and is not
    ''' drawn, so this shows as File(F) with F underlined. A literal ampersand has to be written as
    ''' &amp;&amp;.
    ''' </summary>
    Private m_FileToolStripMenuItem As String = "File(&F)"
    ''' <summary>
    ''' Every field in this file is a Private instance field of the partial ClassLanguage, so code
    ''' in any part of that class can read or replace it, but no other class can. The initializers
    ''' run for each new instance before the rest of its constructor body, so an instance holds
    ''' these English texts until code in the class assigns others. Strings are immutable: assigning
    ''' a new text swaps the reference held in the field and leaves any string already handed out
    ''' unchanged. Here N is the Alt access key, in the same parenthesized form as the File item.
    ''' </summary>
    Private m_NewToolStripMenuItem As String = "New(&N)"
    ''' <summary>
    ''' Access keys only need to differ among items shown in the same open drop-down. Pressing a
    ''' letter that only one visible item carries clicks that item, so O picks Open while the File
    ''' drop-down is showing.
    ''' </summary>
    Private m_OpenToolStripMenuItem As String = "Open(&O)"
    Private m_SaveToolStripMenuItem As String = "Save(&S)"
    ''' <summary>
    ''' The access key does not have to be the first letter of the word. Any letter placed after the
    ''' ampersand inside the parentheses is underlined and used, here A.
    ''' </summary>
    Private m_SaveAsToolStripMenuItem As String = "Save As(&A)"
    ''' <summary>
    ''' Both this text and the print item below use P. When two items in the same open drop-down
    ''' share a letter, pressing it moves the selection between them instead of clicking either one,
    ''' so the letters matter only among items shown together.
    ''' </summary>
    Private m_DataOutputToolStripMenuItem As String = "Data Output(&P)"
    Private m_PrintSetDataMenuItem As String = "Print Setting Data(&P)"
    Private m_CsvSetDataMenuItem As String = "CSV Output(&C)"
    Private m_RMLabelToolStripMenuItem As String = "RM Label(&L)"
    ''' <summary>
    ''' X is the access key. Because the letter sits in the parentheses, it does not have to appear
    ''' in the word itself.
    ''' </summary>
    Private m_ExitToolStripMenuItem As String = "Exit(&X)"
#End Region

#Region " Setup "
    Private m_LanguageToolStripMenuItem As String = "Language(&L)"
    ''' <summary>
    ''' The field name says Open, but the text reads Select with access key S. The name is only an
    ''' identifier; the text is what a menu item set from it would show.
    ''' </summary>
    Private m_OpenToolStripMenuItem1 As String = "Select(&S)"
#End Region

#Region " Network "
    Private m_CommunicationToolStripMenuItem As String = "Communication(&C)"
    ''' <summary>
    ''' The text before the colon is identical in this item and the next. Only the arrow direction
    ''' and the access key, D here and U below, tell the two apart, so a translation has to keep
    ''' both arrows readable.
    ''' </summary>
    Private m_DownloadToolStripMenuItem As String = "Setting Data : VA->PC(&D)"
    Private m_UploadToolStripMenuItem As String = "Setting Data : PC->VA(&U)"
    ''' <summary>
    ''' N here is independent of the N on the New item, because the two items sit under different
    ''' parent items.
    ''' </summary>
    Private m_NetworkToolStripMenuItem As String = "Network Setting(&N)"
#End Region

#Region " Utility "
    Private m_UtilityToolStripMenuItem As String = "Utility(&U)"
    Private m_EVToolStripMenuItem As String = "EV(&E)"
#End Region

#Region " Help "
    Private m_HelpToolStripMenuItem As String = "Help(&H)"
    ''' <summary>
    ''' The word Version has no letter A. This is the case where the parenthesized form matters: the
    ''' menu shows (A) after the word, with A underlined, whatever the word is.
    ''' </summary>
    Private m_VersionToolStripMenuItem As String = "Version(&A)"
#End Region

#End Region

#Region " Form Name "
    ''' <summary>
    ''' These are caption texts. The first one is the longest and combines the device name with the
    ''' words Setting Software, so a longer translation may be cut off in a narrow title bar.
    ''' </summary>
    Private m_FormMain As String = "VM-3000 Setting Software"
    Private m_FormLanguage As String = "Language Setting"
    Private m_FormNetwork As String = "Network Setting"
    Private m_FormEv As String = "EV"
    Private m_FormAbout As String = "Version Information"
    Private m_FormWarning As String = "Warning"
    ''' <summary>
    ''' The field is named for a question, but its text reads Attention. A box captioned from it
    ''' shows that word, not Question.
    ''' </summary>
    Private m_FormQuestion As String = "Attention"
    ''' <summary>
    ''' Warning, Attention and Information are three separate caption fields. Rewording one leaves
    ''' the other message-box captions as they are.
    ''' </summary>
    Private m_FormInformation As String = "Information"
    Private m_FormProgress As String = "Progress"
    Private m_FormRMBOX As String = "RM BOX"
#End Region


#Region " Tool Strip "
    Private m_ButtonSystem As String = "System"
    Private m_ButtonZone As String = "Zone"
    ''' <summary>
    ''' The field name says Operation, but the text reads Event, and the surveillance button below
    ''' reads Surveillance in full. Go by the text when checking what a button shows.
    ''' </summary>
    Private m_ButtonOperation As String = "Event"
    Private m_ButtonPriority As String = "Priority"
    Private m_ButtonSurv As String = "Surveillance"
    Private m_ButtonLog As String = "Log"
    ''' <summary>
    ''' This is the same text as m_LabelErrorListSet further down, but in a separate field, so the
    ''' button and the form heading can differ.
    ''' </summary>
    Private m_ButtonErrorList As String = "Error List"
#End Region

#Region " Common Button "
    ''' <summary>
    ''' None of the common button texts contains an ampersand, so they give no access key. On a
    ''' Button whose UseMnemonic keeps its default of true, adding &amp;O would underline O and let
    ''' Alt+O press it.
    ''' </summary>
    Private m_ButtonOk As String = "OK"
    Private m_ButtonCancel As String = "Cancel"
    Private m_ButtonYes As String = "Yes"
    Private m_ButtonNo As String = "No"
    Private m_ButtonClose As String = "Close"
#End Region

#Region "Com Setting"
    ''' <summary>
    ''' This label and the Setup menu's Language item are separate fields. The label carries no
    ''' access key, while the menu text has (&amp;L).
    ''' </summary>
    Private m_LabelLanguage As String = "Language"
    Private m_LabelIp As String = "IP Address"
    Private m_LabelPort As String = "Port No."

    ''' <summary>
    ''' Both messages only say the value is invalid and name no allowed form or range. For
    ''' reference, an IPv4 address has four parts of 0 to 255 each, and a TCP or UDP port is a
    ''' number from 0 to 65535.
    ''' </summary>
    Private m_ErrorMessageIp As String = "Invalid IP address"
    Private m_ErrorMessagePort As String = "Invalid Port number"
#End Region

#Region " ClassEv "
    ''' <summary>
    ''' EV is the text of several separate fields here: this label, m_FormEv, m_LabelEv and
    ''' m_LabelEvFileTotalSize's group. Rewording one leaves the others as they are.
    ''' </summary>
    Private m_LabelItemEvSoundSource As String = "EV"
    Private m_LabelItemEvFileSelect As String = "File Select"
    Private m_LabelItemEvPlayStop As String = "Play / Stop"
    ''' <summary>
    ''' This label matches the upload button texts below character for character, including the
    ''' single spaces around the arrow.
    ''' </summary>
    Private m_LabelItemEvUpload As String = "PC -> VM-3000"
    Private m_LabelItemEvFileSize As String = "Size"
    Private m_ButtonEvFileReference As String = "Reference"
    Private m_ButtonEvFileReset As String = "Reset"
    ''' <summary>
    ''' The upload, download and transfer button texts repeat the same arrow strings but are
    ''' separate fields, so each can change on its own.
    ''' </summary>
    Private m_ButtonEvFileUpload As String = "PC -> VM-3000"
    ''' <summary>
    ''' The text is the same as m_ContextMenuStripDelete further down. The two are separate fields,
    ''' so one can change without the other.
    ''' </summary>
    Private m_ButtonEvFileDelete As String = "Delete"
    ''' <summary>
    ''' This reverses the arrow of the line below. The arrow is plain text with no special meaning
    ''' to any control, so its direction is the only visible difference between the two buttons.
    ''' </summary>
    Private m_ButtonEvAllDownload As String = "VM-3000 -> PC"
    Private m_ButtonEvAllUpload As String = "PC -> VM-3000"
    Private m_ButtonEvFileSave As String = "Save"
    Private m_LabelEvFileTotalSize As String = "Total Size"
#End Region

#End Region

#Region " Version Information "
    Private m_LabelVersion As String = "Version"
#End Region

#Region " Error List "
    ''' <summary>
    ''' No. also appears in m_LabelItemGenInputNo, m_LabelItemEmgInputNo, m_ItemsLog_1 and
    ''' m_ItemsErrorList_1. Each is its own field and can be reworded alone.
    ''' </summary>
    Private m_LabelNo As String = "No."
    ''' <summary>
    ''' Previous and Next carry no ampersand, so on buttons with the default UseMnemonic these texts
    ''' set no access key.
    ''' </summary>
    Private m_LabelPreviousButton As String = "Previous"
    Private m_LabelNextButton As String = "Next"
#End Region

#Region " Common Menu "
#Region " Sub Menu "
    ''' <summary>
    ''' The slash with spaces around it is plain text, the same style as the other combined labels
    ''' such as the one at the start of the Emergency Setting group.
    ''' </summary>
    Private m_LabelSubMenuVaVe As String = "VM-3000VA / VM-3000E"
    Private m_LabelGeneral As String = "General"
    Private m_LabelEmergency As String = "Emergency"
    Private m_LabelInput As String = "Input"
    Private m_LabelBgm As String = "BGM"
    Private m_LabelOutput As String = "Output"
    Private m_LabelEv As String = "EV"
    Private m_LabelRm As String = "RM"
    ''' <summary>
    ''' The field name says Fm, but the text is the same device name as m_LabelVa and
    ''' m_LabelSurvItem1. All three are separate fields.
    ''' </summary>
    Private m_LabelFm As String = "VM-3000VA"
#End Region
#End Region

#Region " Common MessageBox "

#Region " Tile "
    ''' <summary>
    ''' These are prompt sentences that read as window titles, one for opening a file and one for
    ''' saving a file.
    ''' </summary>
    Private m_MessageOpenFileDialogTitle As String = "Please select the opening file."
    Private m_MessageSaveFileDialogTitle As String = "Please select the preserved file."
#End Region


#Region " Question "
    ''' <summary>
    ''' This is worded as a yes/no question, which fits the Yes and No common buttons above.
    ''' </summary>
    Private m_MessageSetDataFileSaveQuestion As String = "Is the setting data saved?"
#End Region


#Region " Information "
    Private m_MessageSetDataFileReadCompleted As String = "Reading the setting data was completed."
    Private m_MessageSetDataFileSaveCompleted As String = "Writing the setting data was completed."
    Private m_MessageSetDataFileCsvOutputCompleted As String = "The setting data was output by CSV."
    Private m_MessageLogSaveCompleted As String = "The preservation of the log data was completed."
    ''' <summary>
    ''' This text sits among the information messages but is worded as a yes/no question.
    ''' m_MessageSetDataFileInitialCompleted on the next line reports the result.
    ''' </summary>
    Private m_MessageSetDataFileInitialQuestion As String = "Is the setting data initialized?"
    Private m_MessageSetDataFileInitialCompleted As String = "The setting data was initialized."
    Private m_MessageEvSaveCompleted As String = "The preservation of the EV file was completed."
    ''' <summary>
    ''' This is another question placed in the information group. Its yes/no reply is a separate
    ''' matter from m_MessageEvSaveCompleted two lines above, which announces a finished save.
    ''' </summary>
    Private m_MessageEvFileSaveQuestion As String = "Is the EV file saved?"
    Private m_MessageEvFileDeleted As String = "The deletion of the EV file was completed."
#End Region

#Region " Progress "
    Private m_MessageProgressBar As String = "Processing..."
    ''' <summary>
    ''' This text is grouped with the progress texts but reports a state rather than progress: no
    ''' printer is installed.
    ''' </summary>
    Private m_MessageInstalledPrinterNone As String = "There is no installed printer."
    Private m_MessageSetDataUploadDiscontinuance As String = "The sending of the setting data was discontinued."
    Private m_MessageSetDataReadRepair As String = "The setting data was corrected."
    ''' <summary>
    ''' This text has no format slot, unlike the naming and log texts, so it can be shown as it
    ''' stands without String.Format.
    ''' </summary>
    Private m_MessageWait As String = "Please wait for a while."
#End Region

#Region " Error "
    Private m_ErrorMessageSeDataDownload As String = "It failed in the recieving of the setting data."
    Private m_ErrorMessageSeDataUpload As String = "It failed in the sending of the setting data."
    Private m_ErrorMessageSetFileBroken As String = "The setting data file is broken."
    Private m_ErrorMessageSetFileSave As String = "It failed in the preservation of the setting data file."
    Private m_ErrorMessageEvDownload As String = "It failed in the recieving of the EV file."
    Private m_ErrorMessageEvUpload As String = "It failed in the sending of the EV file."
    Private m_ErrorMessageEvDelete As String = "It failed in the deletion of the EV file."
    ''' <summary>
    ''' The sentence names four properties of the sound file: 16 bit, monaural, 48 kHz sampling and
    ''' PCM. At 48 kHz, one second of 16-bit mono PCM is 48000 × 2 = 96000 bytes. The EV file filter
    ''' further down offers only .wav files.
    ''' </summary>
    Private m_ErrorMessageEvFile As String = "This sound source file is neither 16bit monaural, not 48kHz sampling nor PCM format."
    Private m_ErrorMessageLogDownload As String = "It failed in the recieving of the log data."
    Private m_ErrorMessageLogFileBroken As String = "The log file is broken."
    Private m_ErrorMessageFileRead As String = "It failed in reading the file."
    Private m_ErrorMessageFileWrite As String = "It failed in writing the file."
    Private m_ErrorMessageCSVCreate As String = "It failed in making the CSV file."
    ''' <summary>
    ''' This message and the one after it form a pair. This one states that there is no connection,
    ''' and the next one asks the user to connect and press OK.
    ''' </summary>
    Private m_ErrorMessageNetworkAvailable As String = "It is not connected with the network."
    ''' <summary>
    ''' [OK] refers to the common OK button by its text, so this message has to be reworded along
    ''' with that button.
    ''' </summary>
    Private m_ErrorMessageNetworkConnectAndOk As String = "Please connect the network and press the [OK] button."
    Private m_ErrorMessageConsistencyZone As String = "The output line is not set to the zone group."
    Private m_ErrorMessageConsistencyCOUT As String = "It is a control output of invalid VM-3000E."
    ''' <summary>
    ''' This line and the next name the device in the text itself. A translation that drops or
    ''' changes the name has to do the same in every other text that names it.
    ''' </summary>
    Private m_ErrorMessageLcdMode As String = "VM-3000VA is not prepared about the data sending and receiving."
    Private m_ErrorMessagePing As String = "VM-3000VA of this Internet Protocol address is not connected."
    Private m_ErrorMessageInitSetFileFailed As String = "It failed in the update of the initialization file."

#End Region

#Region " Qustion Message "
    ''' <summary>
    ''' This is the same question sentence that ends m_QustionMessageSetDataRepair on the next
    ''' lines, but here it has no preceding sentence and no backslash pair.
    ''' </summary>
    Private m_QustionMessageResetErrorList As String = "Do you restore it automatically?"
    ''' <summary>
    ''' Visual Basic string literals have no backslash escapes. This value holds a backslash
    ''' followed by the letter n, not a line break. A caller that wants two lines has to replace
    ''' that pair itself, unlike the labels here that build the break with Environment.NewLine.
    ''' </summary>
    Private m_QustionMessageSetDataRepair As String = "There is an error in the setting data.\nDo you restore it automatically?"
    ''' <summary>
    ''' This text has the same literal backslash-n pair as the repair question. {0} is a
    ''' String.Format slot: formatting with "a.vmd" gives File a.vmd already exists.\nDo you replace
    ''' it? with the backslash pair still in the text. Formatting it with no argument throws
    ''' FormatException.
    ''' </summary>
    Private m_QustionMessageFileOverWrite As String = "File {0} already exists.\nDo you replace it?"
    ''' <summary>
    ''' A doubled quote inside a Visual Basic string stands for one quote character. The text
    ''' therefore reads ... if you change the "End of line setting." Are you sure?
    ''' </summary>
    Private m_QustionMessageRemoveEventEOL As String = "The emergency control input settings return to the default if you change the ""End of line setting."" Are you sure?"
#End Region

#End Region

#Region " File Filter "
    ''' <summary>
    ''' This is in FileDialog.Filter format: description and pattern pairs, all joined by vertical
    ''' bars. The segment count must stay even, or setting Filter throws ArgumentException. Only the
    ''' pattern parts are matched against files; the descriptions are display text. This value
    ''' offers two choices, *.vmd first, then all files.
    ''' </summary>
    Private m_FileFilterSetData As String = "VM-3000 Setting Data File (*.vmd)|*.vmd|All File (*.*)|*.*"
    ''' <summary>
    ''' This has the same two-pair layout as the setting-data filter. FilterIndex is 1-based and
    ''' starts at 1, so a dialog using it first shows the *.csv choice, and index 2 selects All
    ''' File.
    ''' </summary>
    Private m_FileFilterSetDataCSV As String = "VM-3000 Setting Data CSV File (*.csv)|*.csv|All File (*.*)|*.*"
    ''' <summary>
    ''' This holds a single description and pattern pair, so the dialog offers no All File choice
    ''' and lists only .wav files.
    ''' </summary>
    Private m_FileFilterEv As String = "VM-3000 EV file (*.wav)|*.wav"
    ''' <summary>
    ''' The log pattern is *.m3l. Like the setting-data filter, it has an All File pair second,
    ''' which gives four bar-separated segments.
    ''' </summary>
    Private m_FileFilterLog As String = "VM-3000 log file (*.m3l)|*.m3l|All File (*.*)|*.*"
    ''' <summary>
    ''' The pattern *.csv is the same as in m_FileFilterSetDataCSV. Only the description text tells
    ''' a log CSV from a setting-data CSV in the dialog.
    ''' </summary>
    Private m_FileFilterLogCSV As String = "VM-3000 log CSV File (*.csv)|*.csv|All File (*.*)|*.*"
#End Region

#End Region

#Region " General Setting "

#Region "FormGeneralSetting"

#Region "ContextMenuStri)"
    ''' <summary>
    ''' This is the same text as m_ButtonEvFileDelete, kept in its own field for the context menu.
    ''' </summary>
    Private m_ContextMenuStripDelete As String = "Delete"
#End Region

#Region " System "
    Private m_LabelSystemType As String = "System Type"
    Private m_LabelVM3000ENumber As String = "Number of VM-3000Es"
    ''' <summary>
    ''' The text External ATT. is repeated in m_LabelExternalAtt under Priority Setting. The final
    ''' period belongs to the text.
    ''' </summary>
    Private m_LabelAtt As String = "External ATT."
    Private m_LabelEOL As String = "End of line"

    ''' <summary>
    ''' Three system-type choices. The first two differ only in the words Not used and Used after
    ''' the colon, which repeat the texts of m_ComboBoxItemNotUsed and m_ComboBoxItemUsed.
    ''' </summary>
    Private m_ComboBoxItemSystemType1 As String = "Standby amplifier : Not used"
    Private m_ComboBoxItemSystemType2 As String = "Standby amplifier : Used"
    Private m_ComboBoxItemSystemType3 As String = "BGM/PAGING System"
    Private m_ComboBoxItemNotUsed As String = "Not used"
    Private m_ComboBoxItemUsed As String = "Used"
    ''' <summary>
    ''' All output and Each output form one pair of choices. The End of line list below reuses the
    ''' Each output text through its own field.
    ''' </summary>
    Private m_ComboBoxItemAllOutput As String = "All output"
    Private m_ComboBoxItemEachOutput As String = "Each output"
    ''' <summary>
    ''' This has the same text as the Each output item but is a separate field, so this list can be
    ''' reworded without touching the other one.
    ''' </summary>
    Private m_ComboBoxItemEOLOutput As String = "Each output"
    Private m_ComboBoxItemEOLDevice As String = "Each device"
    ''' <summary>
    ''' The text System also appears in m_ButtonSystem, m_LogDataEquipment_4_0 and
    ''' m_LogDataEquipment_5_0. Each is a separate field.
    ''' </summary>
    Private m_ComboBoxItemEOLSystem As String = "System"
#End Region

#Region " Line No. "

    Private m_LabelVa As String = "VM-3000VA"
    Private m_LabelVe As String = "VM-3000E"
    Private m_LabelRM300MF As String = "RM-300MF"
    Private m_LabelRM320 As String = "RM-320F"
    Private m_LabelRM200M As String = "RM-200M"
    Private m_LabelRM210 As String = "RM-210"
    ''' <summary>
    ''' These two labels have the same words as m_LabelSurvItem11 and m_LabelSurvItem12, but with
    ''' different capitalization from the log texts m_LogDataEquipment_6_5 and 6_6. A case-sensitive
    ''' comparison would treat them as different strings.
    ''' </summary>
    Private m_LabelSubAmp As String = "External Amplifier"
    Private m_LabelStandbyAmp As String = "Standby Amplifier"

    ''' <summary>
    ''' This has the same text as the log's ID prefix but is a separate field, so changing one does
    ''' not change the other. 7 gives ID 7.
    ''' </summary>
    Private m_LabelBeginingRmId As String = "ID {0}"
    ''' <summary>
    ''' 3 gives EXT3, with no space, unlike the ID prefix.
    ''' </summary>
    Private m_LabelBeginingRmExtNumber As String = "EXT{0}"
    ''' <summary>
    ''' This error text is declared in the Line No. group, away from the other Consistency messages
    ''' near the common error texts. Field placement has no effect on use.
    ''' </summary>
    Private m_ErrorMessageConsistencySurv As String = "Surveillance is not done."
    ''' <summary>
    ''' The four titles use plain words. The short AI, AO, CI and CO parts appear only in the field
    ''' names, not in the text shown.
    ''' </summary>
    Private m_LabelTitleAI As String = "Audio Input"
    Private m_LabelTitleAO As String = "Audio Output"
    Private m_LabelTitleCI As String = "Control Input"
    Private m_LabelTitleCO As String = "Control Output"

#End Region

#Region " Common Item "
    Private m_LabelItemName As String = "Name"
    ''' <summary>
    ''' The field name says PreAnnounceTone, but the text reads Start Chime. The five choice texts
    ''' that follow carry the same PreAnnounceTone naming.
    ''' </summary>
    Private m_LabelItemPreAnnounceTone As String = "Start Chime"
#End Region

#End Region

#Region " UserControlNaming "
#Region "Pre Announce Tone"
    ''' <summary>
    ''' The field suffixes run 1 to 5, while the texts read None, 1-tone, 2-tone, 4-tone and Gong.
    ''' Suffix and tone count differ from the third field on: suffix 3 is 2-tone, and suffix 4 is
    ''' 4-tone.
    ''' </summary>
    Private m_ComboBoxItemPreAnnounceTone1 As String = "None"
    Private m_ComboBoxItemPreAnnounceTone2 As String = "1-tone"
    Private m_ComboBoxItemPreAnnounceTone3 As String = "2-tone"
    Private m_ComboBoxItemPreAnnounceTone4 As String = "4-tone"
    Private m_ComboBoxItemPreAnnounceTone5 As String = "Gong"
#End Region

#Region "FormNamingVaVa"

#Region "Label"
    ''' <summary>
    ''' There are six general EV labels. Each fixed text is the prefix EV- followed by its digit, so
    ''' m_ComboBoxItemBeginningEV followed by 3 gives EV-3, the same text as the third one.
    ''' </summary>
    Private m_LabelNamingGenEv1 As String = "EV-1"
    Private m_LabelNamingGenEv2 As String = "EV-2"
    Private m_LabelNamingGenEv3 As String = "EV-3"
    Private m_LabelNamingGenEv4 As String = "EV-4"
    Private m_LabelNamingGenEv5 As String = "EV-5"
    Private m_LabelNamingGenEv6 As String = "EV-6"
    Private m_LabelNamingEmgEv1 As String = "Evacuation EV"
    Private m_LabelNamingEmgEv2 As String = "Alert EV"
    ''' <summary>
    ''' An apostrophe inside a Visual Basic string literal is an ordinary character and does not
    ''' start a comment, so the text keeps its possessive form.
    ''' </summary>
    Private m_LabelNamingFiremansMike As String = "Fireman's Microphone"
#End Region

#Region "Text"

    ''' <summary>
    ''' String.Format with 3 gives Zone3, with no space before the number.
    ''' </summary>
    Private m_LabelNamingZone As String = "Zone{0}"

    ''' <summary>
    ''' Each VA name takes one argument: 1 gives VA-INPUT1.
    ''' </summary>
    Private m_LabelNamingVaAIInput As String = "VA-INPUT{0}"
    Private m_LabelNamingVaAIBgm As String = "VA-BGM{0}"
    Private m_LabelNamingVaAO As String = "VA-OUTPUT{0}"
    Private m_LabelNamingVaGeneralCI As String = "VA-GENERAL-CI{0}"
    Private m_LabelNamingVaEmergencyCI As String = "VA-EMERGENCY-CI{0}"
    Private m_LabelNamingVaGeneralCO As String = "VA-GENERAL-CO{0}"
    ''' <summary>
    ''' Like the other VA names, {0} prints the number with no padding. For example, 10 gives
    ''' VA-EMERGENCY-CO10, not 010.
    ''' </summary>
    Private m_LabelNamingVaEmergencyCO As String = "VA-EMERGENCY-CO{0}"

    ''' <summary>
    ''' This text has two slots: String.Format with 2 and 5 gives E2-OUTPUT5. The E names that
    ''' follow take the same two arguments, apart from the LOCALINPUT name, which uses only {0}.
    ''' </summary>
    Private m_LabelNamingEAO As String = "E{0}-OUTPUT{1}"
    Private m_LabelNamingEGeneralCI As String = "E{0}-GENERAL-CI{1}"
    Private m_LabelNamingEEmergencyCI As String = "E{0}-EMERGENCY-CI{1}"
    Private m_LabelNamingEGeneralCO As String = "E{0}-GENERAL-CO{1}"
    Private m_LabelNamingEEmergencyCO As String = "E{0}-EMERGENCY-CO{1}"
    ''' <summary>
    ''' This has only one slot: 2 gives E2-LOCALINPUT. A second argument would be ignored.
    ''' </summary>
    Private m_LabelNamingELocalInput As String = "E{0}-LOCALINPUT"

    ''' <summary>
    ''' Arguments 1 and 2 give RM300MF/1 2, with a space between the two values.
    ''' </summary>
    Private m_LabelNamingVaMfSw As String = "RM300MF/{0} {1}"
    ''' <summary>
    ''' This text has three slots, and {0} is directly followed by the digits 320. Arguments 1, 2
    ''' and 3 give RM300MF/1320/23, so the first value runs into the 320 with no separator.
    ''' Formatting it with fewer than three arguments throws FormatException.
    ''' </summary>
    Private m_LabelNamingVaMfRm320Sw As String = "RM300MF/{0}320/{1}{2}"
    ''' <summary>
    ''' Arguments 1 and 2 give RM200M/1 R2.
    ''' </summary>
    Private m_LabelNamingVaRmRSw As String = "RM200M/{0} R{1}"
    ''' <summary>
    ''' This has the same three-slot layout as the RM300MF name. Arguments 1, 2 and 3 give
    ''' RM200M/1210/23.
    ''' </summary>
    Private m_LabelNamingVaRmRm210Sw As String = "RM200M/{0}210/{1}{2}"
#End Region

#End Region

#Region "FormMainMenu"

#Region "Button"
    ''' <summary>
    ''' The same texts appear again in m_ButtonPriorityMainMenuGeneral and
    ''' m_ButtonPriorityMainMenuEmergency. Those are separate fields.
    ''' </summary>
    Private m_ButtonMainMenuGeneral As String = "General Setting"
    Private m_ButtonMainMenuEmergency As String = "Emergency Setting"
    Private m_ButtonMainMenuRM As String = "RM Key Setting"
#End Region

#End Region

#Region "FormRMSetting"

#Region "Group Box"

    Private m_LabelNamingSet As String = "Name Setting"

#End Region

#End Region

#End Region

#Region " Emergency Setting MainMenu "

#Region "Label"
    Private m_LabelSubMenuMfRm As String = "RM-300MF / RM-200M"
    ''' <summary>
    ''' The count labels below and the CSV and print count labels use the same wording in separate
    ''' fields. For example, Number of RM-210s appears here, in the CSV group and in the print
    ''' group.
    ''' </summary>
    Private m_LabelSubMenuRM210Number As String = "Number of RM-210s"
    Private m_LabelSubMenuRM320Number As String = "Number of RM-320Fs"

    Private m_LabelTerminal As String = "Control Input"
    Private m_LabelSwitch As String = "Emergency Key"
    Private m_LabelItemSwName As String = "Key Name"
    Private m_LabelItemRmType As String = "General RM"
    Private m_LabelItemRmName As String = "Name"
    Private m_LabelItemRmFunction As String = "Function"
    ''' <summary>
    ''' The field names say Zone and ControlOut, but the texts are generic column headings,
    ''' Contents1 and Contents2. The Mf and Gen headings below use the same pair.
    ''' </summary>
    Private m_LabelItemRmZone As String = "Contents1"
    Private m_LabelItemRmControlOut As String = "Contents2"

    Private m_LabelItemMfType As String = "Emergency RM"
    Private m_LabelItemMfName As String = "Name"
    Private m_LabelItemMfFunction As String = "Function"
    Private m_LabelItemMfZone As String = "Contents1"
    Private m_LabelItemMfControlOut As String = "Contents2"
    ''' <summary>
    ''' These single letters are separate from the R written into the m_LabelNamingVaRmRSw pattern.
    ''' Changing this text does not change that pattern.
    ''' </summary>
    Private m_LabelRM200MLSw As String = "L"
    Private m_LabelRM200MRSw As String = "R"
#End Region

#End Region

#End Region

#Region " Emergency Setting "

#Region " ClassEventControlInput "

#Region " Combo"
    ''' <summary>
    ''' The text ends in a hyphen and has no format slot, so a number has to be appended to it.
    ''' Appending 6 gives EV-6.
    ''' </summary>
    Private m_ComboBoxItemBeginningEV As String = "EV-"

    Private m_LabelEmgTalkChime As String = "Emergency attenuation tone"
    ''' <summary>
    ''' The evacuation, alert and amplifier cut-off choices come in Level and Pulse pairs. Within
    ''' each pair only the word in parentheses differs.
    ''' </summary>
    Private m_ComboBoxItemSoundSourceEmgEv1Level As String = "Evacuation(Level)"
    Private m_ComboBoxItemSoundSourceEmgEv1Pulse As String = "Evacuation(Pulse)"
    Private m_ComboBoxItemSoundSourceEmgEv2Level As String = "Alert(Level)"
    Private m_ComboBoxItemSoundSourceEmgEv2Pulse As String = "Alert(Pulse)"
    Private m_ComboBoxItemSoundSourceReset As String = "Emergency Reset"
    Private m_ComboBoxItemSoundSourceSilence As String = "Silence"
    Private m_ComboBoxItemSoundSourceAmpCutLevel As String = "AMP. cut off(Level)"
    Private m_ComboBoxItemSoundSourceAmpCutPulse As String = "AMP. cut off(Pulse)"

    ''' <summary>
    ''' Normally Open and Normally Close are the two control-mode choices. Close is the exact text,
    ''' and it is what will be shown.
    ''' </summary>
    Private m_ComboBoxItemCtrlModeNormallyOpen As String = "Normally Open"
    Private m_ComboBoxItemCtrlModeNormallyClose As String = "Normally Close"

#End Region

#Region " ClassEvent "

    ''' <summary>
    ''' Four fields in this group and the next hold the same word, Disable. Each list can reword its
    ''' own entry without affecting the others.
    ''' </summary>
    Private m_ComboBoxItemZoneDisable As String = "Disable"
    Private m_ComboBoxItemZoneEvStop As String = "Stop"
    Private m_ComboBoxItemOutputTerminalDisable As String = "Disable"
    Private m_ComboBoxItemSoundSourceDisable As String = "Disable"
#End Region

#Region " ClassEventOperationAllSelect "
    Private m_ComboBoxItemFunctionDisable As String = "Disable"
    Private m_ComboBoxItemFunctionEnable As String = "Enable"
    Private m_ComboBoxItemFunctionZoneSelection As String = "Zone Selection"
    Private m_ComboBoxItemFunctionEVStart As String = "EV Start"
    ''' <summary>
    ''' The field name says FaultAcknowledge, but the text reads Failure Receipt. Go by the text
    ''' when matching it against log entries such as Failure output receipt.
    ''' </summary>
    Private m_ComboBoxItemFunctionFaultAcknowledge As String = "Failure Receipt"
    ''' <summary>
    ''' The field name says AllSelect, but the text reads All Call, matching
    ''' m_LogDataEmergencyNoPermission's All Call key name below.
    ''' </summary>
    Private m_ComboBoxItemFunctionAllSelect As String = "All Call"

#End Region

#Region "FormOperation"
    Private m_LabelOperationSet As String = "Event Setting"

#Region "Label Item"
    Private m_LabelItemGenInputNo As String = "No."
    Private m_LabelItemGenInputName As String = "Name"
    Private m_LabelItemGenSoundSourceName As String = "Function"
    Private m_LabelItemGenControlOut As String = "Contents2"
    Private m_LabelItemGenZone As String = "Contents1"

    Private m_LabelItemEmgInputNo As String = "No."
    Private m_LabelItemEmgInputName As String = "Name"
    Private m_LabelItemEmgSoundSourceName As String = "Function"
    Private m_LabelItemEmgControlOut As String = "Contents2"
    ''' <summary>
    ''' In the emergency group, both m_LabelItemEmgControlOut and m_LabelItemEmgBreak read
    ''' Contents2. Two columns shown together would carry the same heading.
    ''' </summary>
    Private m_LabelItemEmgZone As String = "Contents1"
    Private m_LabelItemEmgBreak As String = "Contents2"
    Private m_LabelItemEmgMode As String = "Mode"

#End Region

    Private m_LabelOperationSwEmergency As String = "Emergency"
    ''' <summary>
    ''' Each switch has a heading followed by two labels, Sw1 and Sw2. The second labels include
    ''' None and Disable as plain text.
    ''' </summary>
    Private m_LabelOperationEmergencySw1 As String = "Acknowledge"
    Private m_LabelOperationEmergencySw2 As String = "Emergency Start"
    Private m_LabelOperationSwEvacuate As String = "Evacuation"
    Private m_LabelOperationEvacuateSw1 As String = "Evacuation EV"
    Private m_LabelOperationEvacuateSw2 As String = "None"
    Private m_LabelOperationSwAlert As String = "Alert"
    Private m_LabelOperationAlertSw1 As String = "Alert EV"
    Private m_LabelOperationAlertSw2 As String = "Lamp Test"
    Private m_LabelOperationSwReset As String = "Reset"
    Private m_LabelOperationResetSw1 As String = "Emergency Reset"
    Private m_LabelOperationResetSw2 As String = "Disable"

    ''' <summary>
    ''' These four key-name texts are numbered L1 to L4. The first reuses the word Emergency, which
    ''' is also the text of m_LabelEmergency and m_LabelOperationSwEmergency.
    ''' </summary>
    Private m_LabelEmgNoPermissionRM200MRmSwL1Name As String = "Emergency"
    Private m_LabelEmgNoPermissionRM200MRmSwL2Name As String = "BGM1 ON/OFF"
    Private m_LabelEmgNoPermissionRM200MRmSwL3Name As String = "BGM2 ON/OFF"
    Private m_LabelEmgNoPermissionRM200MRmSwL4Name As String = "All Call"

#End Region

#Region "Error Check"
    ''' <summary>
    ''' Each doubled quote becomes a single quote character in the text. The message ends with and
    ''' "#","/","_","(",")","-". followed by the closing period.
    ''' </summary>
    Private m_ErrorMessageInputOutOfRange As String = "There are characters other than alphanumeric character and ""#"",""/"",""_"",""("","")"",""-""."
#End Region

#End Region

#Region " Zone Setting "

#Region "FormZoneSetting"

    Private m_LabelZoneSet As String = "Zone Setting"
    ''' <summary>
    ''' Selection, Clear and Default are the three zone-setting button texts. Clear also appears in
    ''' m_ButtonAllReset, which is a separate field.
    ''' </summary>
    Private m_ButtonZoneSelect As String = "Selection"
    Private m_ButtonZoneClear As String = "Clear"
    Private m_ButtonZoneDefault As String = "Default"
    Private m_LabelZoneLineNo As String = "Output No."
    Private m_LabelZone As String = "Zone"
    Private m_LabelZoneName As String = "Name"
#End Region

#End Region

#Region " Priority Setting "

#Region "FormPrioritySetting"

    Private m_LabelPrioritySet As String = "Priority Setting"
    Private m_ButtonPriorityMainMenuGeneral As String = "General Setting"
    Private m_ButtonPriorityMainMenuEmergency As String = "Emergency Setting"
    Private m_LabelPriorityControl As String = "Priority Control"
    Private m_LabelPriorityControlLIFO As String = "LIFO"
    Private m_LabelPriorityControlFIFO As String = "FIFO"
    ''' <summary>
    ''' The digit and the word in parentheses are both part of the display text. The same layout
    ''' appears in m_LabelPriorityBgm, 8(BGM).
    ''' </summary>
    Private m_ComboBoxItemPriorityMix As String = "7(MIX)"
    Private m_LabelPriorityItemSoundSource As String = "Input"
    Private m_LabelPriorityItemName As String = "Name"
    Private m_LabelPriorityItemPriority As String = "Priority"

    Private m_LabelInternalAtt As String = "Internal ATT."
    Private m_LabelExternalAtt As String = "External ATT."
    Private m_LabelMasterVol As String = "Master Volume"
    Private m_LabelPrioprityBypass As String = "Bypass"
    ''' <summary>
    ''' The field name says Used, but the text reads Enable, the same word as
    ''' m_ComboBoxItemFunctionEnable in a separate field.
    ''' </summary>
    Private m_LabelPriorityUsed As String = "Enable"
#End Region
#Region "FormPriorityGeneralSetting"

    Private m_LabelPriorityBgm As String = "8(BGM)"

#End Region

#End Region

#Region " Surveillance Setting "

#Region "FormSurvSetting"

    Private m_LabelSurvSet As String = "Surveillance Setting"
    Private m_LabelSurvItemName As String = "Surveillance Item"
    Private m_LabelSurvItemOnOff As String = "On / Off"
    Private m_LabelSurvItemTime As String = "Time"
    Private m_LabelSurvItemInterval As String = "Interval"

#End Region


    ''' <summary>
    ''' There are twelve surveillance item texts, numbered 1 to 12 in the field names. Items 6 and 7
    ''' both begin with Speaker and differ only in the part in parentheses.
    ''' </summary>
    Private m_LabelSurvItem1 As String = "VM-3000VA"
    Private m_LabelSurvItem2 As String = "Emergency EV"
    Private m_LabelSurvItem3 As String = "VM-3000E"
    Private m_LabelSurvItem4 As String = "Emergency RM"
    Private m_LabelSurvItem5 As String = "Battery"
    Private m_LabelSurvItem6 As String = "Speaker(Open/Short)"
    Private m_LabelSurvItem7 As String = "Speaker(Earth Fault)"
    Private m_LabelSurvItem8 As String = "Charging Equipment"
    Private m_LabelSurvItem9 As String = "Emergency Control Input"
    Private m_LabelSurvItem10 As String = "General RM"
    Private m_LabelSurvItem11 As String = "External Amplifier"
    Private m_LabelSurvItem12 As String = "Standby Amplifier"

    ''' <summary>
    ''' The field names spell Interva. Use them as written. These are the choice texts: 100 seconds,
    ''' 4 hours (4 × 3600 = 14400 s) and 24 hours (86400 s). The text Disable here is again its own
    ''' field.
    ''' </summary>
    Private m_ComboBoxSurvTimeNone As String = "Disable"
    Private m_ComboBoxSurvIntervaItem1 As String = "100sec"
    Private m_ComboBoxSurvIntervaItem2 As String = "4h"
    Private m_ComboBoxSurvIntervaItem3 As String = "24h"

    Private m_ButtonAll As String = "All"
    Private m_ButtonAllReset As String = "Clear"
    ''' <summary>
    ''' This is a prompt sentence for choosing a folder. Unlike the dialog titles above, it says
    ''' nothing about opening or saving.
    ''' </summary>
    Private m_FolderDescription As String = "Please specify the folder."

#End Region

#Region " Log Setting "

#Region "FormLogSetting"
    Private m_LabelLogSet As String = "Log"
    ''' <summary>
    ''' VA-&gt;PC has no spaces around the arrow. The menu texts put a colon before it, and the EV
    ''' button texts put spaces around it, so the three styles differ.
    ''' </summary>
    Private m_ButtonLogDownload As String = "VA->PC"
    Private m_ButtonRead As String = "Log File Reading"
    Private m_ButtonSave As String = "Log File Save"
    Private m_ButtonDispChange As String = "Display"

#End Region

#Region " Log Menu "

    Private m_LabelLogAllOutput As String = "All Log"
    Private m_LabelLogErrorOutput As String = "Failure Log"

#End Region

#Region " Log Item "

    ''' <summary>
    ''' There are twelve column heading texts, in the order of their suffixes 1 to 12. YYYY/MM/DD is
    ''' stored as heading text and is not a format applied to any date here.
    ''' </summary>
    Private m_ItemsLog_1 As String = "No."
    Private m_ItemsLog_2 As String = "YYYY/MM/DD"
    Private m_ItemsLog_3 As String = "Time"
    Private m_ItemsLog_4 As String = "Mode"
    Private m_ItemsLog_5 As String = "Kind"
    Private m_ItemsLog_6 As String = "Equipment"
    Private m_ItemsLog_7 As String = "Address"
    Private m_ItemsLog_8 As String = "Factor"
    Private m_ItemsLog_9 As String = "Contents 1"
    Private m_ItemsLog_10 As String = "Contents 2"
    Private m_ItemsLog_11 As String = "Contents 3"
    Private m_ItemsLog_12 As String = "Action"

#End Region

#Region " Data "

    ''' <summary>
    ''' The suffixes are 0, 1, 2, 3, 16 and 32. The m_LogDataContents1_4_0_ fields below hold the
    ''' same six texts with the same six suffixes, in separate fields.
    ''' </summary>
    Private m_LogDataMode_0 As String = "Normal"
    Private m_LogDataMode_1 As String = "POWER OFF"
    Private m_LogDataMode_2 As String = "Emergency"
    Private m_LogDataMode_3 As String = "Power Failure"
    Private m_LogDataMode_16 As String = "Data abnormality"
    Private m_LogDataMode_32 As String = "Maintenance(Writing)"

    ''' <summary>
    ''' The three kind texts are Operation, Failure and Error, with suffixes 0 to 2.
    ''' </summary>
    Private m_LogDataKind_0 As String = "Operation"
    Private m_LogDataKind_1 As String = "Failure"
    Private m_LogDataKind_2 As String = "Error"

    ''' <summary>
    ''' Equipment texts are keyed by two suffixes. The _2_ and _3_ groups both contain CPU OFF, and
    ''' the _4_0 and _5_0 texts are both System.
    ''' </summary>
    Private m_LogDataEquipment_2_0 As String = "VA"
    Private m_LogDataEquipment_2_1 As String = "CPU OFF"
    Private m_LogDataEquipment_2_2 As String = "VA SW"
    Private m_LogDataEquipment_2_3 As String = "MODBUS"
    Private m_LogDataEquipment_3_0 As String = "E"
    Private m_LogDataEquipment_3_1 As String = "CPU OFF"
    Private m_LogDataEquipment_3_2 As String = "E SW"
    Private m_LogDataEquipment_4_0 As String = "System"
    Private m_LogDataEquipment_5_0 As String = "System"
    Private m_LogDataEquipment_6_0 As String = "VA"
    Private m_LogDataEquipment_6_1 As String = "E"
    Private m_LogDataEquipment_6_5 As String = "External amplifier"
    Private m_LogDataEquipment_6_6 As String = "Standby amplifier"

    ''' <summary>
    ''' The factor groups have uneven suffix ranges: _6_0_ runs 0 to 8, _6_1_ runs 0 to 6, and _6_2_
    ''' runs 1 to 4. Several words repeat between groups, such as Unit failure, Power and Speaker,
    ''' each in its own field.
    ''' </summary>
    Private m_LogDataFactor_1_0_0 As String = "Left or Emergency"
    ''' <summary>
    ''' The hyphen between the numbers is part of the text and is not a range computed by code.
    ''' </summary>
    Private m_LogDataFactor_1_0_1 As String = "Key 1-60"
    Private m_LogDataFactor_6_0_0 As String = "Unit failure"
    Private m_LogDataFactor_6_0_1 As String = "Internal amplifier"
    Private m_LogDataFactor_6_0_2 As String = "Power"
    Private m_LogDataFactor_6_0_3 As String = "Emergency key"
    Private m_LogDataFactor_6_0_4 As String = "Fireman's microphone"
    Private m_LogDataFactor_6_0_5 As String = "Control input"
    Private m_LogDataFactor_6_0_6 As String = "File abnormality"
    Private m_LogDataFactor_6_0_7 As String = "DS"
    Private m_LogDataFactor_6_0_8 As String = "Speaker"
    Private m_LogDataFactor_6_1_0 As String = "Unit failure"
    Private m_LogDataFactor_6_1_1 As String = "Internal amplifier"
    Private m_LogDataFactor_6_1_2 As String = "Power"
    ''' <summary>
    ''' This text capitalizes Input, while m_LogDataFactor_6_0_5 writes Control input. An ordinal
    ''' comparison treats the two as different strings.
    ''' </summary>
    Private m_LogDataFactor_6_1_3 As String = "Control Input"
    Private m_LogDataFactor_6_1_4 As String = "DS"
    Private m_LogDataFactor_6_1_5 As String = "Speaker"
    Private m_LogDataFactor_6_1_6 As String = "VA-E"
    Private m_LogDataFactor_6_2_1 As String = "Microphone"
    Private m_LogDataFactor_6_2_2 As String = "Emergency Key"
    Private m_LogDataFactor_6_2_3 As String = "RM-VA"
    Private m_LogDataFactor_6_2_4 As String = "Power"
    Private m_LogDataFactor_6_5_0 As String = "External amplifier"
    Private m_LogDataFactor_6_5_1 As String = "Changeover"
    Private m_LogDataFactor_6_6_0 As String = "Standby amplifier"
    Private m_LogDataFactor_6_6_1 As String = "Changeover"

    ''' <summary>
    ''' The _1_0_ entries are declared out of numeric order: suffix 11 appears after 18. Fields are
    ''' reached by name, so declaration order has no effect on which text a suffix gives.
    ''' </summary>
    Private m_LogDataContents1_1_0_1 As String = "All call"
    Private m_LogDataContents1_1_0_2 As String = "Selection"
    Private m_LogDataContents1_1_0_4 As String = "Lamp test"
    Private m_LogDataContents1_1_0_5 As String = "BGM ON/OFF"
    Private m_LogDataContents1_1_0_6 As String = "Failure output receipt"
    Private m_LogDataContents1_1_0_7 As String = "Failure output reset"
    Private m_LogDataContents1_1_0_8 As String = "Emergency start"
    Private m_LogDataContents1_1_0_9 As String = "Evacuation EV start"
    Private m_LogDataContents1_1_0_10 As String = "Alert EV start"
    Private m_LogDataContents1_1_0_12 As String = "Emergency reset"
    Private m_LogDataContents1_1_0_13 As String = "EV start"
    Private m_LogDataContents1_1_0_18 As String = "TALK"
    Private m_LogDataContents1_1_0_11 As String = "Power ON/OFF"
    Private m_LogDataContents1_1_0_19 As String = "Emergency start(Disable)"
    Private m_LogDataContents1_1_0_20 As String = "EVACUATE SW(Disable)"
    Private m_LogDataContents1_1_0_21 As String = "ALERT SW(Disable)"
    Private m_LogDataContents1_1_0_22 As String = "Emergency reset(Disable)"
    ''' <summary>
    ''' The _2_0_ group runs 0 to 16 and skips 4. The _3_0_ group on the next lines has the same
    ''' texts plus Local input at 4.
    ''' </summary>
    Private m_LogDataContents1_2_0_0 As String = "None"
    Private m_LogDataContents1_2_0_1 As String = "Zone selection"
    Private m_LogDataContents1_2_0_2 As String = "EV start"
    Private m_LogDataContents1_2_0_3 As String = "Audio start"
    Private m_LogDataContents1_2_0_5 As String = "Evacuation EV start"
    Private m_LogDataContents1_2_0_6 As String = "Alert EV start"
    ''' <summary>
    ''' This text writes Reset with a capital R. m_LogDataContents1_3_0_7 writes reset in lower
    ''' case, so the two texts differ for any case-sensitive comparison.
    ''' </summary>
    Private m_LogDataContents1_2_0_7 As String = "Emergency Reset"
    Private m_LogDataContents1_2_0_8 As String = "Emergency output"
    Private m_LogDataContents1_2_0_9 As String = "Fault output"
    Private m_LogDataContents1_2_0_10 As String = "Evacuation EV stop"
    Private m_LogDataContents1_2_0_11 As String = "Alert EV stop"
    Private m_LogDataContents1_2_0_12 As String = "Power ON/OFF"
    Private m_LogDataContents1_2_0_13 As String = "Amplifier cut off"
    Private m_LogDataContents1_2_0_14 As String = "External failure input"
    Private m_LogDataContents1_2_0_15 As String = "Failure output receipt"
    Private m_LogDataContents1_2_0_16 As String = "Failure output reset"
    Private m_LogDataContents1_2_1_0 As String = "CPU OFF"
    ''' <summary>
    ''' The _2_2_ group runs 0 to 15. Entries 12 to 15 repeat the Disable-suffixed texts of _1_0_19
    ''' to _1_0_22.
    ''' </summary>
    Private m_LogDataContents1_2_2_0 As String = "OUTPUT selection"
    Private m_LogDataContents1_2_2_1 As String = "All call"
    Private m_LogDataContents1_2_2_2 As String = "Emergency start"
    Private m_LogDataContents1_2_2_3 As String = "EVACUATE SW"
    Private m_LogDataContents1_2_2_4 As String = "ALERT SW"
    Private m_LogDataContents1_2_2_5 As String = "RESET SW"
    Private m_LogDataContents1_2_2_6 As String = "Fireman's microphone's talk"
    Private m_LogDataContents1_2_2_7 As String = "MENU SW"
    Private m_LogDataContents1_2_2_8 As String = "Failure output receipt"
    Private m_LogDataContents1_2_2_9 As String = "Failure output reset"
    Private m_LogDataContents1_2_2_10 As String = "Lamp test"
    Private m_LogDataContents1_2_2_11 As String = "POWER SW"
    Private m_LogDataContents1_2_2_12 As String = "Emergency start(Disable)"
    Private m_LogDataContents1_2_2_13 As String = "EVACUATE SW(Disable)"
    Private m_LogDataContents1_2_2_14 As String = "ALERT SW(Disable)"
    Private m_LogDataContents1_2_2_15 As String = "Emergency reset(Disable)"
    Private m_LogDataContents1_3_0_0 As String = "None"
    Private m_LogDataContents1_3_0_1 As String = "Zone selection"
    Private m_LogDataContents1_3_0_2 As String = "EV start"
    Private m_LogDataContents1_3_0_3 As String = "Audio start"
    Private m_LogDataContents1_3_0_4 As String = "Local input"
    Private m_LogDataContents1_3_0_5 As String = "Evacuation EV start"
    Private m_LogDataContents1_3_0_6 As String = "Alert EV start"
    Private m_LogDataContents1_3_0_7 As String = "Emergency reset"
    Private m_LogDataContents1_3_0_8 As String = "Emergency output"
    Private m_LogDataContents1_3_0_9 As String = "Fault output"
    Private m_LogDataContents1_3_0_10 As String = "Evacuation EV stop"
    Private m_LogDataContents1_3_0_11 As String = "Alert EV stop"
    Private m_LogDataContents1_3_0_12 As String = "Power ON/OFF"
    Private m_LogDataContents1_3_0_13 As String = "Amplifier cut off"
    Private m_LogDataContents1_3_0_14 As String = "External failure input"
    Private m_LogDataContents1_3_0_15 As String = "Failure output receipt"
    Private m_LogDataContents1_3_0_16 As String = "Failure output reset"
    Private m_LogDataContents1_3_1_0 As String = "CPU OFF"
    Private m_LogDataContents1_3_2_0 As String = "OUTPUT selection"
    ''' <summary>
    ''' These six texts repeat the m_LogDataMode_ values, with the same suffixes 0, 1, 2, 3, 16 and
    ''' 32.
    ''' </summary>
    Private m_LogDataContents1_4_0_0 As String = "Normal"
    Private m_LogDataContents1_4_0_1 As String = "POWER OFF"
    Private m_LogDataContents1_4_0_2 As String = "Emergency"
    Private m_LogDataContents1_4_0_3 As String = "Power Failure"
    Private m_LogDataContents1_4_0_16 As String = "Data abnormality"
    Private m_LogDataContents1_4_0_32 As String = "Maintenance(Writing)"
    ''' <summary>
    ''' The four _5_0_ texts are plain nouns. They carry no format slot.
    ''' </summary>
    Private m_LogDataContents1_5_0_0 As String = "Time"
    Private m_LogDataContents1_5_0_1 As String = "Setting"
    Private m_LogDataContents1_5_0_2 As String = "Log"
    Private m_LogDataContents1_5_0_3 As String = "EV data"

    Private m_LogDataBeginingRmId As String = "ID {0}"
    ''' <summary>
    ''' Each log prefix in this group takes one argument: 4 gives Control input 4.
    ''' </summary>
    Private m_LogDataBeginingCI As String = "Control input {0}"
    ''' <summary>
    ''' Each of these prefixes ends in a space followed by {0}. Formatting with 12 gives, for
    ''' example, Speaker 12.
    ''' </summary>
    Private m_LogDataBeginingZoneSelection As String = "Zone selection {0}"
    Private m_LogDataBeginingOperationSwitch As String = "Operation switch {0}"
    Private m_LogDataBeginingEvSelection As String = "EV selection {0}"
    Private m_LogDataBeginingEmergencyZone As String = "Emergency zone {0}"
    Private m_LogDataBeginingEvMessage As String = "EV message {0}"
    Private m_LogDataBeginingSpOutput As String = "Speaker {0}"
    Private m_LogDataBeginingAddress As String = "Address {0}"
    Private m_LogDataBeginingOutputTerminal As String = "Control output {0}"
    Private m_LogDataBeginingInput As String = "Input {0}"
    ''' <summary>
    ''' Note the space: 2 gives E 2, while the naming texts write E2 with no space.
    ''' </summary>
    Private m_LogDataBeginingE As String = "E {0}"

    ''' <summary>
    ''' These texts have no format slot. m_LogDataElementAbnormality and m_LogDataMicrophoneFailure
    ''' both read Microphone failure but are separate fields.
    ''' </summary>
    Private m_LogDataCpuReset As String = "CPU Reset"
    Private m_LogDataAudioLineAbnormality As String = "AudioLine abnormality"
    Private m_LogDataOverheating As String = "Overheating"
    Private m_LogDataPowerAbnormality As String = "Power abnormality"
    Private m_LogDataFuseAbnormality As String = "Fuse abnormality"
    Private m_LogDataEmergencyStartSwAbnormality As String = "Emergency key abnormality"
    Private m_LogDataEmergencyMicAudioLineAbnormality As String = "Fireman's microphone audio line abnormality"
    Private m_LogDataElementAbnormality As String = "Microphone failure"
    Private m_LogDataTalkSwAbnormality As String = "Talk key abnormality"
    Private m_LogDataEmergencyCIAbnormality As String = "Emergency control input abnormality"
    Private m_LogDataSettingDataAbnormality As String = "Setting data abnormality"
    Private m_LogDataSoundSourceDataAbnormality As String = "Sound source data abnormality"
    Private m_LogDataLogDataAbnormality As String = "Log data abnormality"
    Private m_LogDataACPowerAbnormality As String = "AC power abnormality"
    Private m_LogDataChargingCircuitFailure As String = "Charging circuit failure"
    Private m_LogDataBatteryFailure As String = "Battery failure"
    Private m_LogDataDCPowerAbnormalityPowerFailure As String = "DC power abnormality(power failure)"
    Private m_LogDataDSNone As String = "DS none"
    Private m_LogDataShortCircuit As String = "Short circuit"
    Private m_LogDataOpenCircuit As String = "Open circuit"
    Private m_LogDataEarthFault As String = "Earth fault"
    Private m_LogDataDspError As String = "DSP error"
    Private m_LogDataVaEAudioLineAbnormality As String = "VA-E audio line abnormality"
    Private m_LogDataMicrophoneFailure As String = "Microphone failure"
    Private m_LogDataCommunicationAbnormality As String = "Communication abnormality"
    Private m_LogDataDCFuseAbnormality As String = "DC fuse abnormality"
    Private m_LogDataStandbyAmplifierChangeover As String = "Standby amplifier changeover"

    ''' <summary>
    ''' Short state words. The field names are used as written. For example, m_LogDataBlake reads
    ''' Break and is paired with m_LogDataMake, which reads Make.
    ''' </summary>
    Private m_LogDataOff As String = "OFF"
    Private m_LogDataOn As String = "ON"
    Private m_LogDataCut As String = "Cut off"
    Private m_LogDataNone As String = "None"
    Private m_LogDataHyphen As String = "-"
    Private m_LogDataBlake As String = "Break"
    Private m_LogDataMake As String = "Make"
    Private m_LogDataRestoration As String = "Restoration"
    Private m_LogDataOccurrence As String = "Occurrence"
    Private m_LogDataStop As String = "Stop"
    Private m_LogDataStart As String = "Start"
    Private m_LogDataRtcUpdate As String = "RTC update"
    Private m_LogDataWriting As String = "Writing"
    Private m_LogDataReading As String = "Reading"
    ''' <summary>
    ''' These two combine the Restoration and Occurrence words above with OK and NG in parentheses.
    ''' They are separate texts, not built from those fields.
    ''' </summary>
    Private m_LogDataRestorationOk As String = "Restoration(OK)"
    Private m_LogDataOccurrenceNg As String = "Occurrence(NG)"
    Private m_LogDataCpuResetNormal As String = "Normal"
    ''' <summary>
    ''' WDT is stored as given, in capitals. m_LogDataCpuResetNormal holds the other reset text,
    ''' Normal.
    ''' </summary>
    Private m_LogDataCpuResetWdt As String = "WDT"
    ''' <summary>
    ''' The three End of line log texts put Output, Device and System in parentheses. The combo box
    ''' choices for the same setting use different wording.
    ''' </summary>
    Private m_LogDataEOLOutput As String = "End of line(Output)"
    Private m_LogDataEOLDevice As String = "End of line(Device)"
    Private m_LogDataEOLSystem As String = "End of line(System)"

#End Region

#End Region

#Region " Error List "

#Region "FormErrorList"
    Private m_LabelErrorListSet As String = "Error List"
    Private m_ButtonAutoRepair As String = "Auto Repair"
#End Region
    ''' <summary>
    ''' There are ten column headings, suffixes 1 to 10. Heading 10 reads Jump, the same text as
    ''' m_ButtonErrorListJump, which is a separate field.
    ''' </summary>
    Private m_ItemsErrorList_1 As String = "No."
    Private m_ItemsErrorList_2 As String = "Message"
    Private m_ItemsErrorList_3 As String = "Menu1"
    Private m_ItemsErrorList_4 As String = "Menu2"
    Private m_ItemsErrorList_5 As String = "Unit"
    Private m_ItemsErrorList_6 As String = "RM"
    Private m_ItemsErrorList_7 As String = "Extension RM"
    Private m_ItemsErrorList_8 As String = "Position"
    Private m_ItemsErrorList_9 As String = "Data"
    Private m_ItemsErrorList_10 As String = "Jump"

    Private m_ButtonErrorListJump As String = "Jump"

#End Region

#Region " File Save "

#Region " Csv File "

    ''' <summary>
    ''' None of these texts contains a comma, double quote or line break, so each fits in one CSV
    ''' field without quoting. A translation that adds a comma needs the field quoted under the
    ''' usual CSV rules.
    ''' </summary>
    Private m_FileCsvOutSetDataTitle As String = "VM-3000 Setting Data"
    Private m_FileCsvOutSetDataNumberOfRM200M As String = "Number of RM-200Ms"
    Private m_FileCsvOutSetDataNumberOfRM300MF As String = "Number of RM-300MFs"
    Private m_FileCsvOutSetDataNumberOfRM210 As String = "Number of RM-210s"
    Private m_FileCsvOutSetDataNumberOfRM320 As String = "Number of RM-320Fs"
    ''' <summary>
    ''' ON and OFF here are separate from m_LogDataOn and m_LogDataOff, so CSV output and log
    ''' display can be worded differently.
    ''' </summary>
    Private m_FileCsvOutSetDataSurvOn As String = "ON"
    Private m_FileCsvOutSetDataSurvOff As String = "OFF"

#End Region

#End Region

#Region " Printing "

    ''' <summary>
    ''' The print title matches m_FileCsvOutSetDataTitle word for word. The two are separate fields.
    ''' </summary>
    Private m_PrintTitleSetData As String = "VM-3000 Setting Data"
    Private m_PrintTitleCompositionFigure As String = "System Configuration"
    Private m_PrintTitleSystem As String = "System Setting"
    Private m_PrintNumberOfVM3000E As String = "Number of VM-3000Es"
    Private m_PrintNumberOfRM300MF As String = "Number of RM-300MFs"
    Private m_PrintNumberOfRM320 As String = "Number of RM-320Fs"
    Private m_PrintNumberOfRM200M As String = "Number of RM-200Ms"
    Private m_PrintNumberOfRM210 As String = "Number of RM-210s"
    ''' <summary>
    ''' These are the prefix texts Output, Control Input and Key. They have no format slot, unlike
    ''' the Begining log prefixes.
    ''' </summary>
    Private m_PrintBeginningLine As String = "Output"
    Private m_PrintBeginningTerminal As String = "Control Input"
    Private m_PrintBeginningSwitch As String = "Key"
    ''' <summary>
    ''' These are four capitalized panel-style labels. CPU OFF is the same text as the log equipment
    ''' entries, but in its own field.
    ''' </summary>
    Private m_PrintLabelPower As String = "POWER"
    Private m_PrintLabelFault As String = "COM FAULT"
    Private m_PrintLabelCpuOff As String = "CPU OFF"
    Private m_PrintLabelTalk As String = "TALK"

#End Region

#End Region


#Region " Control Memory "

#Region "ClassSystem"
    ''' <summary>
    ''' Environment.NewLine is CR LF on Windows, so this label is two lines, LOCAL above INPUT. As a
    ''' field initializer, the concatenation runs each time an instance is built.
    ''' </summary>
    Private m_LabelLocalInput As String = "LOCAL" & Environment.NewLine & "INPUT"
    ''' <summary>
    ''' These two headings both use a slash with spaces, Time / Interval, matching the On / Off
    ''' heading style used elsewhere.
    ''' </summary>
    Private m_SurvLabelTimeSettingTitle As String = "Time / Interval setting"
    Private m_SurvLabelTimeItem As String = "Time / Interval Item"
    Private m_SurvTimeItemName1 As String = "Battery"
    ''' <summary>
    ''' This label is two lines, broken before -mains failure status, so the second line starts with
    ''' the hyphen.
    ''' </summary>
    Private m_SurvTimeItemName2 As String = "External ATT/AC" & Environment.NewLine & "-mains failure status"
    Private m_SurvLabelGrpSettingTitle As String = "Surveillance group setting"
    Private m_SurvLabelGrpTitle As String = "Surveillance group"
    Private m_SurvLabelNameTitle As String = "Group name"
    Private m_SurvLabelStatusOutputTitle As String = "Status output"
#End Region

#Region "ClassSurv"
    ''' <summary>
    ''' This is the default group-name text. It is the same word as m_ButtonSurv, in a separate
    ''' field.
    ''' </summary>
    Private m_SurvGrpNameDefault As String = "Surveillance"
    Private m_SurvStatusOutputItemNone As String = "None"
    Private m_SurvStatusOutputItemAll As String = "All"
#End Region

#Region "ClassCtrlInput"
    ''' <summary>
    ''' The suffixes 12, 14, 15 and 4 appear only in the field names. Failure output reset appears
    ''' twice, in the Gen14 and RMEmg4 fields.
    ''' </summary>
    Private m_CtrlInputItemGen12 As String = "Power ON/OFF"
    Private m_CtrlInputItemGen14 As String = "Failure output reset"
    Private m_CtrlInputItemGen15 As String = "External failure input"
    Private m_CtrlInputItemEmg4 As String = "Amplifier cut off"
    Private m_CtrlInputItemRMEmg4 As String = "Failure output reset"
    Private m_CtrlOutputItemEmgAll As String = "All"
    ''' <summary>
    ''' These are eight local-input choice texts. Choices 1 to 6 name an output number, 7 reads All
    ''' and 8 reads Reserved. The m_LogDataContents2_3_0_4_ fields near the end use the same order.
    ''' </summary>
    Private m_CtrlInputItemLocalInput1 As String = "Local input -> Output1"
    Private m_CtrlInputItemLocalInput2 As String = "Local input -> Output2"
    Private m_CtrlInputItemLocalInput3 As String = "Local input -> Output3"
    Private m_CtrlInputItemLocalInput4 As String = "Local input -> Output4"
    Private m_CtrlInputItemLocalInput5 As String = "Local input -> Output5"
    Private m_CtrlInputItemLocalInput6 As String = "Local input -> Output6"
    Private m_CtrlInputItemLocalInput7 As String = "Local input -> All"
    Private m_CtrlInputItemLocalInput8 As String = "Reserved"
    Private m_LocalInput As String = "Local Input"
    ''' <summary>
    ''' Not used and Used repeat the texts of m_ComboBoxItemNotUsed and m_ComboBoxItemUsed in
    ''' separate fields.
    ''' </summary>
    Private m_LocalInputNotUsed As String = "Not used"
    Private m_LocalInputUsed As String = "Used"
    Private m_CtrlInputItemCont1ExternalFailure As String = "External failure"
#End Region

#End Region

#Region " Log Control Memory "

#Region "ClassLog"
    ''' <summary>
    ''' There is no initializer, so this field holds Nothing until something assigns it.
    ''' Concatenating Nothing yields the other operand unchanged. Passing Nothing as a String.Format
    ''' pattern throws ArgumentNullException.
    ''' </summary>
    Private m_LogDataOutputTerminal As String
    ''' <summary>
    ''' There is no initializer; the field is Nothing until assigned.
    ''' </summary>
    Private m_LogDataFireCpu1CpuOff As String
    ''' <summary>
    ''' There is no initializer; the field is Nothing until assigned.
    ''' </summary>
    Private m_LogDataCpuReadingLocalInput As String
#End Region

#End Region

#Region " Printing "

    ''' <summary>
    ''' 2 gives Surveillance group 2.
    ''' </summary>
    Private m_PrintSurvGrpTitle As String = "Surveillance group {0}"

#End Region
    ''' <summary>
    ''' #Region markers only group lines for the editor and do not affect compilation, so these
    ''' fields behave the same wherever they sit. Every #Region still needs a matching #End Region,
    ''' or the file does not compile.
    ''' </summary>
    Private m_LogDataContents2_3_0_4_1 As String = "Output1"
    Private m_LogDataContents2_3_0_4_2 As String = "Output2"
    Private m_LogDataContents2_3_0_4_3 As String = "Output3"
    Private m_LogDataContents2_3_0_4_4 As String = "Output4"
    Private m_LogDataContents2_3_0_4_5 As String = "Output5"
    Private m_LogDataContents2_3_0_4_6 As String = "Output6"
    Private m_LogDataContents2_3_0_4_7 As String = "All"
    ''' <summary>
    ''' Suffixes 1 to 8 line up with m_CtrlInputItemLocalInput1 to 8. The texts here are shorter,
    ''' such as Output3 instead of the full Local input -&gt; Output3 wording.
    ''' </summary>
    Private m_LogDataContents2_3_0_4_8 As String = "Reserved"
#End Region

#Region " EV Transfer "
    ''' <summary>
    ''' This is a single sentence naming two device targets. The slash followed by 1 is part of the
    ''' text.
    ''' </summary>
    Private m_EvTransWarningMessage As String = "You need to transfer Emergency EV to VM-3000VA and VM-3000E/1."
    ''' <summary>
    ''' This is the text for an option that turns off the warning above. The option's state is not
    ''' stored in this file.
    ''' </summary>
    Private m_EvTransWarningShowSetting As String = "Do not show again"
#End Region

#Region " Label "
    ''' <summary>
    ''' There is no initializer; the field is Nothing until assigned.
    ''' </summary>
    Private m_LabelVM3000ENumberB As String
#End Region

#Region " Font "
    ''' <summary>
    ''' Font holds a GDI+ handle and implements IDisposable. These are instance fields, so every new
    ''' ClassLanguage builds its own nine fonts. Whatever receives one shares this object and must
    ''' not dispose it while the table is still in use. The ! suffix makes each size a Single, which
    ''' is the type Font takes. Under Option Strict On a Double literal would not narrow implicitly
    ''' and would not compile. Sizes are in points: 9 pt is 9 × 96 / 72 = 12 px at 96 DPI.
    ''' </summary>
    Private m_Font9 As Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point)
    ''' <summary>
    ''' This is the same family and size as m_Font9, but bold. A Font's style is fixed when it is
    ''' built, so each style needs its own object.
    ''' </summary>
    Private m_Font9Bold As Font = New Font("Arial", 9.0!, FontStyle.Bold, GraphicsUnit.Point)
    ''' <summary>
    ''' The name says 10, but the size is 9.75 pt, which is 9.75 × 96 / 72 = 13 px at 96 DPI.
    ''' </summary>
    Private m_Font10 As Font = New Font("Arial", 9.75!, FontStyle.Regular, GraphicsUnit.Point)
    ''' <summary>
    ''' This is the bold variant at 9.75 pt, 13 px at 96 DPI, the same size as m_Font10.
    ''' </summary>
    Private m_Font10Bold As Font = New Font("Arial", 9.75!, FontStyle.Bold, GraphicsUnit.Point)
    ''' <summary>
    ''' The name says 11, but the size is 11.25 pt, which is 15 px at 96 DPI.
    ''' </summary>
    Private m_Font11 As Font = New Font("Arial", 11.25!, FontStyle.Regular, GraphicsUnit.Point)
    ''' <summary>
    ''' This is the bold variant at 11.25 pt, 15 px at 96 DPI.
    ''' </summary>
    Private m_Font11Bold As Font = New Font("Arial", 11.25!, FontStyle.Bold, GraphicsUnit.Point)
    ''' <summary>
    ''' 12 pt is 16 px at 96 DPI.
    ''' </summary>
    Private m_Font12 As Font = New Font("Arial", 12.0!, FontStyle.Regular, GraphicsUnit.Point)
    ''' <summary>
    ''' This is the bold variant at 12 pt, 16 px at 96 DPI. Beyond this size, only a bold font
    ''' follows.
    ''' </summary>
    Private m_Font12Bold As Font = New Font("Arial", 12.0!, FontStyle.Bold, GraphicsUnit.Point)
    ''' <summary>
    ''' The name says 16, but the size is 15.75 pt, which is 21 px at 96 DPI.
    ''' </summary>
    Private m_Font16Bold As Font = New Font("Arial", 15.75!, FontStyle.Bold, GraphicsUnit.Point)
#End Region

#End Region

End Class
