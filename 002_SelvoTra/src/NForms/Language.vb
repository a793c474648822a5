Namespace NForms
''' <summary>
''' Form code-behind for the locale picker. The Load event fills the combo box with SLanguage
''' entries and preselects the entry matching the current user default LCID. Save passes the
''' selected entry's LCID to the native call, and Back leaves through the inherited navigation
''' helper. The combo box items are the only state shared between loading and saving.
''' </summary>
Public Class Language
    ''' <summary>
    ''' Pairs a numeric locale identifier with the text shown for it. Equals isn't overridden, so
    ''' instances compare by reference. A combo box selection therefore only matches the very
    ''' instance that was added to Items, not a new SLanguage with the same LCID.
    ''' </summary>
    Public Class SLanguage
        ''' <summary>
        ''' Passed unchanged to SetUserDefaultLCID and compared against GetUserDefaultLCID's result.
        ''' Both calls must use the same numbering for preselection to find a match.
        ''' </summary>
        Public LCID As Integer
        ''' <summary>
        ''' Display text, which also appears in the confirmation message after a successful save.
        ''' </summary>
        Public Name As String
        ''' <summary>
        ''' Stores both values exactly as given, with no validation. An LCID the system rejects only
        ''' shows up when Save calls the native function.
        ''' </summary>
        Public Sub New(ByVal iLCID As Integer, ByVal iName As String)
            LCID = iLCID
            Name = iName
        End Sub

        ''' <summary>
        ''' The combo box has no DisplayMember set, so it shows each item through ToString.
        ''' Returning Name makes the list show the readable label rather than the type name, and a
        ''' Nothing Name would show as an empty row.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    ''' <summary>
    ''' Windows CE export that changes the user default locale. Because this is a Declare, the entry
    ''' point is resolved on the first call. If coredll.dll or the export can't be found, the
    ''' runtime throws, and the Save handler's Catch turns that into its failure message.
    ''' </summary>
    Private Declare Function SetUserDefaultLCID Lib "coredll.dll" (ByVal iLCID As Integer) As Boolean

    ''' <summary>
    ''' Returns the current user default locale as a plain integer. It is used only at load time to
    ''' pick the matching list entry.
    ''' </summary>
    Private Declare Function GetUserDefaultLCID Lib "coredll.dll" () As Integer

    ''' <summary>
    ''' Rebuilds the list on every Load, so the preselection reflects the locale at the moment the
    ''' form is shown, including one set during an earlier visit.
    ''' </summary>
    Private Sub hOnFormLoad(ByVal iSender As Object, ByVal iEventArgs As EventArgs) Handles MyBase.Load
        mUpdateLanguages()
    End Sub

    Private Sub hOnNavigateSave(ByVal iSender As Object, ByVal iEventArgs As EventArgs) Handles wBtnNavigationSave.Click
        ' Disabled for the duration of the work so a second tap can't start another save. The
        ' re-enable sits after the Try/Catch, so it runs on success, on an empty selection and
        ' after an exception alike.
        wBtnNavigationSave.Enabled = False
        Try
            ' Every item added by mUpdateLanguages is an SLanguage, so the cast yields either one
            ' of them or Nothing. Nothing occurs when no entry is selected, for example when the
            ' device's locale matched no table entry and the user never picked one.
            Dim lLanguage As SLanguage = CType(wLstLanguageValue.SelectedItem, SLanguage)
            If lLanguage Is Nothing Then
                MsgBox("No item selected", MsgBoxStyle.Critical)
            Else
                ' The LCID goes straight to the native call, and the form keeps no copy of the
                ' choice. Reopening the form shows whatever GetUserDefaultLCID reports at that
                ' time.
                If SetUserDefaultLCID(lLanguage.LCID) Then
                    ' Uses the chosen entry's Name, so the message repeats the same label the user
                    ' picked in the list.
                    MsgBox("Language is set to '" & lLanguage.Name & "'.", MsgBoxStyle.Information)
                Else
                    MsgBox("Failed to set language", MsgBoxStyle.Critical)
                End If
            End If
        Catch lEx As Exception
            ' Every exception raised in the block lands here, including a binding failure of the
            ' native call. The exception detail is discarded and only this generic message is
            ' shown.
            MsgBox("Failed to set language", MsgBoxStyle.Critical)
        End Try
        wBtnNavigationSave.Enabled = True
    End Sub
    Private Sub hOnNavigateBack(ByVal iSender As Object, ByVal iEventArgs As EventArgs) Handles wBtnBack.Click
        ' Leaves through the navigation helper inherited from NControls.Form. Nothing is saved on
        ' the way out, so a selection not confirmed with Save is dropped.
        Me.mGoTo(Of Menu)()
    End Sub

    ''' <summary>
    ''' Fills the combo box from a fixed table written in code rather than from a query of the
    ''' system. It then selects the entry whose LCID equals the current user default. Any exception
    ''' is reported once through the message box, and whatever part of the list was already filled
    ''' stays in place.
    ''' </summary>
    Private Sub mUpdateLanguages()
        Try
            ' Kept local to this method. After the fill, the combo box items are the same
            ' instances as this list, and the preselection query below runs over this list, so
            ' both refer to identical objects.
            Dim lResult As IList(Of SLanguage) = New List(Of SLanguage)
            ' Entries appear in the combo box in the order they are added here, since nothing
            ' sorts them. If two entries ever shared an LCID, the query below would preselect the
            ' earlier one.
            lResult.Add(New SLanguage(1078, "Afrikaans - South Africa"))
            lResult.Add(New SLanguage(1052, "Albanian - Albania"))
            lResult.Add(New SLanguage(1156, "Alsatian"))
            lResult.Add(New SLanguage(1118, "Amharic - Ethiopia"))
            lResult.Add(New SLanguage(1025, "Arabic - Saudi Arabia"))
            lResult.Add(New SLanguage(5121, "Arabic - Algeria"))
            lResult.Add(New SLanguage(15361, "Arabic - Bahrain"))
            lResult.Add(New SLanguage(3073, "Arabic - Egypt"))
            lResult.Add(New SLanguage(2049, "Arabic - Iraq"))
            lResult.Add(New SLanguage(11265, "Arabic - Jordan"))
            lResult.Add(New SLanguage(13313, "Arabic - Kuwait"))
            lResult.Add(New SLanguage(12289, "Arabic - Lebanon"))
            lResult.Add(New SLanguage(4097, "Arabic - Libya"))
            lResult.Add(New SLanguage(6145, "Arabic - Morocco"))
            lResult.Add(New SLanguage(8193, "Arabic - Oman"))
            lResult.Add(New SLanguage(16385, "Arabic - Qatar"))
            lResult.Add(New SLanguage(10241, "Arabic - Syria"))
            lResult.Add(New SLanguage(7169, "Arabic - Tunisia"))
            lResult.Add(New SLanguage(14337, "Arabic - U.A.E."))
            lResult.Add(New SLanguage(9217, "Arabic - Yemen"))
            lResult.Add(New SLanguage(1067, "Armenian - Armenia"))
            lResult.Add(New SLanguage(1101, "Assamese"))
            lResult.Add(New SLanguage(2092, "Azeri (Cyrillic)"))
            lResult.Add(New SLanguage(1068, "Azeri (Latin)"))
            lResult.Add(New SLanguage(1133, "Bashkir"))
            lResult.Add(New SLanguage(1069, "Basque"))
            lResult.Add(New SLanguage(1059, "Belarusian"))
            lResult.Add(New SLanguage(1093, "Bengali (India)"))
            lResult.Add(New SLanguage(2117, "Bengali (Bangladesh)"))
            lResult.Add(New SLanguage(5146, "Bosnian (Bosnia/Herzegovina)"))
            lResult.Add(New SLanguage(1150, "Breton"))
            lResult.Add(New SLanguage(1026, "Bulgarian"))
            lResult.Add(New SLanguage(1109, "Burmese"))
            lResult.Add(New SLanguage(1027, "Catalan"))
            lResult.Add(New SLanguage(1116, "Cherokee - United States"))
            lResult.Add(New SLanguage(2052, "Chinese - People's Republic of China"))
            lResult.Add(New SLanguage(4100, "Chinese - Singapore"))
            lResult.Add(New SLanguage(1028, "Chinese - Taiwan"))
            lResult.Add(New SLanguage(3076, "Chinese - Hong Kong SAR"))
            lResult.Add(New SLanguage(5124, "Chinese - Macao SAR"))
            lResult.Add(New SLanguage(1155, "Corsican"))
            lResult.Add(New SLanguage(1050, "Croatian"))
            lResult.Add(New SLanguage(4122, "Croatian (Bosnia/Herzegovina)"))
            lResult.Add(New SLanguage(1029, "Czech"))
            lResult.Add(New SLanguage(1030, "Danish"))
            lResult.Add(New SLanguage(1164, "Dari"))
            lResult.Add(New SLanguage(1125, "Divehi"))
            lResult.Add(New SLanguage(1043, "Dutch - Netherlands"))
            lResult.Add(New SLanguage(2067, "Dutch - Belgium"))
            lResult.Add(New SLanguage(1126, "Edo"))
            lResult.Add(New SLanguage(1033, "English - United States"))
            lResult.Add(New SLanguage(2057, "English - United Kingdom"))
            lResult.Add(New SLanguage(3081, "English - Australia"))
            lResult.Add(New SLanguage(10249, "English - Belize"))
            lResult.Add(New SLanguage(4105, "English - Canada"))
            lResult.Add(New SLanguage(9225, "English - Caribbean"))
            lResult.Add(New SLanguage(15369, "English - Hong Kong SAR"))
            lResult.Add(New SLanguage(16393, "English - India"))
            lResult.Add(New SLanguage(14345, "English - Indonesia"))
            lResult.Add(New SLanguage(6153, "English - Ireland"))
            lResult.Add(New SLanguage(8201, "English - Jamaica"))
            lResult.Add(New SLanguage(17417, "English - Malaysia"))
            lResult.Add(New SLanguage(5129, "English - New Zealand"))
            lResult.Add(New SLanguage(13321, "English - Philippines"))
            lResult.Add(New SLanguage(18441, "English - Singapore"))
            lResult.Add(New SLanguage(7177, "English - South Africa"))
            lResult.Add(New SLanguage(11273, "English - Trinidad"))
            lResult.Add(New SLanguage(12297, "English - Zimbabwe"))
            lResult.Add(New SLanguage(1061, "Estonian"))
            lResult.Add(New SLanguage(1080, "Faroese"))
            lResult.Add(New SLanguage(1065, "Farsi"))
            lResult.Add(New SLanguage(1124, "Filipino"))
            lResult.Add(New SLanguage(1035, "Finnish"))
            lResult.Add(New SLanguage(1036, "French - France"))
            lResult.Add(New SLanguage(2060, "French - Belgium"))
            lResult.Add(New SLanguage(11276, "French - Cameroon"))
            lResult.Add(New SLanguage(3084, "French - Canada"))
            lResult.Add(New SLanguage(9228, "French - Democratic Rep. of Congo"))
            lResult.Add(New SLanguage(12300, "French - Cote d'Ivoire"))
            lResult.Add(New SLanguage(15372, "French - Haiti"))
            lResult.Add(New SLanguage(5132, "French - Luxembourg"))
            lResult.Add(New SLanguage(13324, "French - Mali"))
            lResult.Add(New SLanguage(6156, "French - Monaco"))
            lResult.Add(New SLanguage(14348, "French - Morocco"))
            lResult.Add(New SLanguage(58380, "French - North Africa"))
            lResult.Add(New SLanguage(8204, "French - Reunion"))
            lResult.Add(New SLanguage(10252, "French - Senegal"))
            lResult.Add(New SLanguage(4108, "French - Switzerland"))
            lResult.Add(New SLanguage(7180, "French - West Indies"))
            lResult.Add(New SLanguage(1122, "Frisian - Netherlands"))
            lResult.Add(New SLanguage(1127, "Fulfulde - Nigeria"))
            lResult.Add(New SLanguage(1071, "FYRO Macedonian"))
            lResult.Add(New SLanguage(1110, "Galician"))
            lResult.Add(New SLanguage(1079, "Georgian"))
            lResult.Add(New SLanguage(1031, "German - Germany"))
            lResult.Add(New SLanguage(3079, "German - Austria"))
            lResult.Add(New SLanguage(5127, "German - Liechtenstein"))
            lResult.Add(New SLanguage(4103, "German - Luxembourg"))
            lResult.Add(New SLanguage(2055, "German - Switzerland"))
            lResult.Add(New SLanguage(1032, "Greek"))
            lResult.Add(New SLanguage(1135, "Greenlandic"))
            lResult.Add(New SLanguage(1140, "Guarani - Paraguay"))
            lResult.Add(New SLanguage(1095, "Gujarati"))
            lResult.Add(New SLanguage(1128, "Hausa - Nigeria"))
            lResult.Add(New SLanguage(1141, "Hawaiian - United States"))
            lResult.Add(New SLanguage(1037, "Hebrew"))
            lResult.Add(New SLanguage(1081, "Hindi"))
            lResult.Add(New SLanguage(1038, "Hungarian"))
            lResult.Add(New SLanguage(1129, "Ibibio - Nigeria"))
            lResult.Add(New SLanguage(1039, "Icelandic"))
            lResult.Add(New SLanguage(1136, "Igbo - Nigeria"))
            lResult.Add(New SLanguage(1057, "Indonesian"))
            lResult.Add(New SLanguage(1117, "Inuktitut"))
            lResult.Add(New SLanguage(2108, "Irish"))
            lResult.Add(New SLanguage(1040, "Italian - Italy"))
            lResult.Add(New SLanguage(2064, "Italian - Switzerland"))
            lResult.Add(New SLanguage(1041, "Japanese"))
            lResult.Add(New SLanguage(1158, "K'iche"))
            lResult.Add(New SLanguage(1099, "Kannada"))
            lResult.Add(New SLanguage(1137, "Kanuri - Nigeria"))
            lResult.Add(New SLanguage(2144, "Kashmiri"))
            lResult.Add(New SLanguage(1120, "Kashmiri (Arabic)"))
            lResult.Add(New SLanguage(1087, "Kazakh"))
            lResult.Add(New SLanguage(1107, "Khmer"))
            lResult.Add(New SLanguage(1159, "Kinyarwanda"))
            lResult.Add(New SLanguage(1111, "Konkani"))
            lResult.Add(New SLanguage(1042, "Korean"))
            lResult.Add(New SLanguage(1088, "Kyrgyz (Cyrillic)"))
            lResult.Add(New SLanguage(1108, "Lao"))
            lResult.Add(New SLanguage(1142, "Latin"))
            lResult.Add(New SLanguage(1062, "Latvian"))
            lResult.Add(New SLanguage(1063, "Lithuanian"))
            lResult.Add(New SLanguage(1134, "Luxembourgish"))
            lResult.Add(New SLanguage(1086, "Malay - Malaysia"))
            lResult.Add(New SLanguage(2110, "Malay - Brunei Darussalam"))
            lResult.Add(New SLanguage(1100, "Malayalam"))
            lResult.Add(New SLanguage(1082, "Maltese"))
            lResult.Add(New SLanguage(1112, "Manipuri"))
            lResult.Add(New SLanguage(1153, "Maori - New Zealand"))
            lResult.Add(New SLanguage(1146, "Mapudungun"))
            lResult.Add(New SLanguage(1102, "Marathi"))
            lResult.Add(New SLanguage(1148, "Mohawk"))
            lResult.Add(New SLanguage(1104, "Mongolian (Cyrillic)"))
            lResult.Add(New SLanguage(2128, "Mongolian (Mongolian)"))
            lResult.Add(New SLanguage(1121, "Nepali"))
            lResult.Add(New SLanguage(2145, "Nepali - India"))
            lResult.Add(New SLanguage(1044, "Norwegian (Bokmål)"))
            lResult.Add(New SLanguage(2068, "Norwegian (Nynorsk)"))
            lResult.Add(New SLanguage(1154, "Occitan"))
            lResult.Add(New SLanguage(1096, "Oriya"))
            lResult.Add(New SLanguage(1138, "Oromo"))
            lResult.Add(New SLanguage(1145, "Papiamentu"))
            lResult.Add(New SLanguage(1123, "Pashto"))
            lResult.Add(New SLanguage(1045, "Polish"))
            lResult.Add(New SLanguage(1046, "Portuguese - Brazil"))
            lResult.Add(New SLanguage(2070, "Portuguese - Portugal"))
            lResult.Add(New SLanguage(1094, "Punjabi"))
            lResult.Add(New SLanguage(2118, "Punjabi (Pakistan)"))
            lResult.Add(New SLanguage(1131, "Quecha - Bolivia"))
            lResult.Add(New SLanguage(2155, "Quecha - Ecuador"))
            lResult.Add(New SLanguage(3179, "Quecha - Peru"))
            lResult.Add(New SLanguage(1047, "Rhaeto-Romanic"))
            lResult.Add(New SLanguage(1048, "Romanian"))
            lResult.Add(New SLanguage(2072, "Romanian - Moldava"))
            lResult.Add(New SLanguage(1049, "Russian"))
            lResult.Add(New SLanguage(2073, "Russian - Moldava"))
            lResult.Add(New SLanguage(1083, "Sami (Lappish)"))
            lResult.Add(New SLanguage(1103, "Sanskrit"))
            lResult.Add(New SLanguage(1084, "Scottish Gaelic"))
            lResult.Add(New SLanguage(1132, "Sepedi"))
            lResult.Add(New SLanguage(3098, "Serbian (Cyrillic)"))
            lResult.Add(New SLanguage(2074, "Serbian (Latin)"))
            lResult.Add(New SLanguage(1113, "Sindhi - India"))
            lResult.Add(New SLanguage(2137, "Sindhi - Pakistan"))
            lResult.Add(New SLanguage(1115, "Sinhalese - Sri Lanka"))
            lResult.Add(New SLanguage(1051, "Slovak"))
            lResult.Add(New SLanguage(1060, "Slovenian"))
            lResult.Add(New SLanguage(1143, "Somali"))
            lResult.Add(New SLanguage(1070, "Sorbian"))
            lResult.Add(New SLanguage(3082, "Spanish - Spain (Modern Sort)"))
            lResult.Add(New SLanguage(1034, "Spanish - Spain (Traditional Sort)"))
            lResult.Add(New SLanguage(11274, "Spanish - Argentina"))
            lResult.Add(New SLanguage(16394, "Spanish - Bolivia"))
            lResult.Add(New SLanguage(13322, "Spanish - Chile"))
            lResult.Add(New SLanguage(9226, "Spanish - Colombia"))
            lResult.Add(New SLanguage(5130, "Spanish - Costa Rica"))
            lResult.Add(New SLanguage(7178, "Spanish - Dominican Republic"))
            lResult.Add(New SLanguage(12298, "Spanish - Ecuador"))
            lResult.Add(New SLanguage(17418, "Spanish - El Salvador"))
            lResult.Add(New SLanguage(4106, "Spanish - Guatemala"))
            lResult.Add(New SLanguage(18442, "Spanish - Honduras"))
            lResult.Add(New SLanguage(22538, "Spanish - Latin America"))
            lResult.Add(New SLanguage(2058, "Spanish - Mexico"))
            lResult.Add(New SLanguage(19466, "Spanish - Nicaragua"))
            lResult.Add(New SLanguage(6154, "Spanish - Panama"))
            lResult.Add(New SLanguage(15370, "Spanish - Paraguay"))
            lResult.Add(New SLanguage(10250, "Spanish - Peru"))
            lResult.Add(New SLanguage(20490, "Spanish - Puerto Rico"))
            lResult.Add(New SLanguage(21514, "Spanish - United States"))
            lResult.Add(New SLanguage(14346, "Spanish - Uruguay"))
            lResult.Add(New SLanguage(8202, "Spanish - Venezuela"))
            lResult.Add(New SLanguage(1072, "Sutu"))
            lResult.Add(New SLanguage(1089, "Swahili"))
            lResult.Add(New SLanguage(1053, "Swedish"))
            lResult.Add(New SLanguage(2077, "Swedish - Finland"))
            lResult.Add(New SLanguage(1114, "Syriac"))
            lResult.Add(New SLanguage(1064, "Tajik"))
            lResult.Add(New SLanguage(1119, "Tamazight (Arabic)"))
            lResult.Add(New SLanguage(2143, "Tamazight (Latin)"))
            lResult.Add(New SLanguage(1097, "Tamil"))
            lResult.Add(New SLanguage(1092, "Tatar"))
            lResult.Add(New SLanguage(1098, "Telugu"))
            lResult.Add(New SLanguage(1054, "Thai"))
            lResult.Add(New SLanguage(2129, "Tibetan - Bhutan"))
            lResult.Add(New SLanguage(1105, "Tibetan - People's Republic of China"))
            lResult.Add(New SLanguage(2163, "Tigrigna - Eritrea"))
            lResult.Add(New SLanguage(1139, "Tigrigna - Ethiopia"))
            lResult.Add(New SLanguage(1073, "Tsonga"))
            lResult.Add(New SLanguage(1074, "Tswana"))
            lResult.Add(New SLanguage(1055, "Turkish"))
            lResult.Add(New SLanguage(1090, "Turkmen"))
            lResult.Add(New SLanguage(1152, "Uighur - China"))
            lResult.Add(New SLanguage(1058, "Ukrainian"))
            lResult.Add(New SLanguage(1056, "Urdu"))
            lResult.Add(New SLanguage(2080, "Urdu - India"))
            lResult.Add(New SLanguage(2115, "Uzbek (Cyrillic)"))
            lResult.Add(New SLanguage(1091, "Uzbek (Latin)"))
            lResult.Add(New SLanguage(1075, "Venda"))
            lResult.Add(New SLanguage(1066, "Vietnamese"))
            lResult.Add(New SLanguage(1106, "Welsh"))
            lResult.Add(New SLanguage(1160, "Wolof"))
            lResult.Add(New SLanguage(1076, "Xhosa"))
            lResult.Add(New SLanguage(1157, "Yakut"))
            lResult.Add(New SLanguage(1144, "Yi"))
            lResult.Add(New SLanguage(1085, "Yiddish"))
            lResult.Add(New SLanguage(1130, "Yoruba"))
            lResult.Add(New SLanguage(1077, "Zulu"))
            ' Added after the alphabetical run, so it appears last in the list. Like every other
            ' entry, it can be chosen and saved.
            lResult.Add(New SLanguage(1279, "HID (Human Interface Device)"))

            ' Clearing first stops a repeated Load from appending a second copy of the table to
            ' the items already there.
            wLstLanguageValue.Items.Clear()
            For Each lLanguage As SLanguage In lResult
                wLstLanguageValue.Items.Add(lLanguage)
            Next
            ' Read only after the items are added. If this call throws, the list stays filled but
            ' nothing is preselected, and the load-failure message appears.
            Dim lCurrentLanguageId As Integer = GetUserDefaultLCID()

            ' Matches by LCID only. For example, if GetUserDefaultLCID returns 1033, the query
            ' yields the "English - United States" instance. If it returns a value absent from the
            ' table, FirstOrDefault yields Nothing.
            Dim lCurrentLanguage As SLanguage = (From lLanguage As SLanguage In lResult _
                                                 Where lLanguage.LCID = lCurrentLanguageId _
                                                 Select lLanguage).FirstOrDefault()
            ' Assigning the instance taken from lResult works because that same object is in
            ' Items. When lCurrentLanguage is Nothing, the Nothing is assigned as is. If no entry
            ' ends up selected, Save reports "No item selected" until the user picks one.
            wLstLanguageValue.SelectedItem = lCurrentLanguage

        Catch lEx As Exception
            ' Shown for any exception during the fill, including a failure of the native lookup.
            ' The exception itself is not surfaced.
            MsgBox("Failed to load processes", MsgBoxStyle.Critical, "Failed")
        End Try
    End Sub

End Class
End Namespace
