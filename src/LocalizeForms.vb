' Switches the application's display language. It maps a language code to a culture, keeps that
' culture in a shared field, and relabels the bar buttons and check items on the main form. Each
' caption is looked up in the form's own resources, using the item's Name as the key and the
' chosen culture to pick the localized value. Call SetCulture after the main form's items exist.
Imports System.Resources
Imports System.Reflection
Imports System.Globalization
Imports DevExpress.LookAndFeel
Imports DevExpress.BonusSkins
Imports DevExpress.Skins

Module LocalizeForms
    ''' <summary>
    ''' Replaced with a new manager on every SetCulture call. It stays available afterwards together
    ''' with Culture.
    ''' </summary>
    Public Rmngr As ResourceManager
    ''' <summary>
    ''' Declared without a type, so it is an Object holding a CultureInfo. It starts as the thread's
    ''' current culture and keeps its previous value whenever SetCulture gets a code it does not
    ''' match.
    ''' </summary>
    Public Culture = CultureInfo.CurrentCulture

    ''' <summary>
    ''' Only "EN", "TR" and "RU" change the culture, and the match is case-sensitive. For example,
    ''' "tr" or "FR" leave Culture as it was, but the captions are still reloaded for that unchanged
    ''' culture.
    ''' </summary>
    Public Sub SetCulture(ByVal sLanguage As String)
        ' Any failing step is skipped and execution continues with the next line. One caption that
        ' cannot be set does not stop the others from being relabeled.
        On Error Resume Next

        Select Case sLanguage
            Case "EN"
                ' CreateSpecificCulture turns the neutral "en" into a specific culture (en-US).
                ' The other two codes name their specific cultures directly.
                Culture = CultureInfo.CreateSpecificCulture("en")
            Case "TR"
                Culture = CultureInfo.CreateSpecificCulture("tr-TR")
            Case "RU"
                Culture = CultureInfo.CreateSpecificCulture("ru-RU")
        End Select

        ' Reads the resources embedded for frmMain's type. GetString falls back through parent
        ' cultures to the neutral resources. For tr-TR it tries tr-TR, then tr, then the neutral
        ' set.
        Rmngr = New ResourceManager(GetType(frmMain))
        With frmMain

            ' The resource key is the control's Name. Renaming a control in the designer without
            ' renaming its resource entries breaks that caption's lookup. A key missing from every
            ' culture makes GetString return Nothing.
            .bbiAbout.Caption = Rmngr.GetString(.bbiAbout.Name, Culture)
            .bbiBlack.Caption = Rmngr.GetString(.bbiBlack.Name, Culture)
            .bbiBlue.Caption = Rmngr.GetString(.bbiBlue.Name, Culture)
            .bbiCaramel.Caption = Rmngr.GetString(.bbiCaramel.Name, Culture)
            .bbiCoffee.Caption = Rmngr.GetString(.bbiCoffee.Name, Culture)
            .bbiDarkSide.Caption = Rmngr.GetString(.bbiDarkSide.Name, Culture)
            .bbiEnglish.Caption = Rmngr.GetString(.bbiEnglish.Name, Culture)
            .bbiExportToExcel.Caption = Rmngr.GetString(.bbiExportToExcel.Name, Culture)
            .bbiExportToHtml.Caption = Rmngr.GetString(.bbiExportToHtml.Name, Culture)
            .bbiExportToImage.Caption = Rmngr.GetString(.bbiExportToImage.Name, Culture)
            .bbiExportToPdf.Caption = Rmngr.GetString(.bbiExportToPdf.Name, Culture)
            .bbiExportToTextl.Caption = Rmngr.GetString(.bbiExportToTextl.Name, Culture)
            .bbiExportToWord.Caption = Rmngr.GetString(.bbiExportToWord.Name, Culture)
            .bbiFrench.Caption = Rmngr.GetString(.bbiFrench.Name, Culture)
            .bbiGerman.Caption = Rmngr.GetString(.bbiGerman.Name, Culture)
            .bbiGlassOceans.Caption = Rmngr.GetString(.bbiGlassOceans.Name, Culture)
            .bbiHelp.Caption = Rmngr.GetString(.bbiHelp.Name, Culture)
            .bbiHideFilterFields.Caption = Rmngr.GetString(.bbiHideFilterFields.Name, Culture)
            .bbiiMaginary.Caption = Rmngr.GetString(.bbiiMaginary.Name, Culture)
            .bbiItalian.Caption = Rmngr.GetString(.bbiItalian.Name, Culture)
            .bbiLilian.Caption = Rmngr.GetString(.bbiLilian.Name, Culture)
            .bbiLiquidSky.Caption = Rmngr.GetString(.bbiLiquidSky.Name, Culture)
            .bbiLoadReport.Caption = Rmngr.GetString(.bbiLoadReport.Name, Culture)
            .bbiLock.Caption = Rmngr.GetString(.bbiLock.Name, Culture)
            .bbiLondonLiquidSky.Caption = Rmngr.GetString(.bbiLondonLiquidSky.Name, Culture)
            .bbiMcSkin.Caption = Rmngr.GetString(.bbiMcSkin.Name, Culture)
            .bbiMoneyTwins.Caption = Rmngr.GetString(.bbiMoneyTwins.Name, Culture)
            .bbiNewReport.Caption = Rmngr.GetString(.bbiNewReport.Name, Culture)
            .bbiPrinPreview.Caption = Rmngr.GetString(.bbiPrinPreview.Name, Culture)
            .bbiPumpkin.Caption = Rmngr.GetString(.bbiPumpkin.Name, Culture)
            .bbiRefresh.Caption = Rmngr.GetString(.bbiRefresh.Name, Culture)
            .bbiRegister.Caption = Rmngr.GetString(.bbiRegister.Name, Culture)
            .bbiRemove.Caption = Rmngr.GetString(.bbiRemove.Name, Culture)
            .bbiRussian.Caption = Rmngr.GetString(.bbiRussian.Name, Culture)
            .bbiSave.Caption = Rmngr.GetString(.bbiSave.Name, Culture)
            .bbiSaveReportAs.Caption = Rmngr.GetString(.bbiSaveReportAs.Name, Culture)
            .bbiSecureExit.Caption = Rmngr.GetString(.bbiSecureExit.Name, Culture)
            .bbiShowChart.Caption = Rmngr.GetString(.bbiShowChart.Name, Culture)
            .bbiSturdust.Caption = Rmngr.GetString(.bbiSturdust.Name, Culture)
            .bbiSummer2008.Caption = Rmngr.GetString(.bbiSummer2008.Name, Culture)
            .bbiTheAsphaltWorld.Caption = Rmngr.GetString(.bbiTheAsphaltWorld.Name, Culture)
            .bbiTurkish.Caption = Rmngr.GetString(.bbiTurkish.Name, Culture)
            .bbiValentine.Caption = Rmngr.GetString(.bbiValentine.Name, Culture)
            .bbiXmas2008Blue.Caption = Rmngr.GetString(.bbiXmas2008Blue.Name, Culture)
            .bbiXmlLoad.Caption = Rmngr.GetString(.bbiXmlLoad.Name, Culture)
            .bbiXmlSave.Caption = Rmngr.GetString(.bbiXmlSave.Name, Culture)
            ' The check items below follow the same Name-keyed lookup as the buttons above.
            .bciBoth.Caption = Rmngr.GetString(.bciBoth.Name, Culture)
            .bciChartDataVertical.Caption = Rmngr.GetString(.bciChartDataVertical.Name, Culture)
            .bciHorizontal.Caption = Rmngr.GetString(.bciHorizontal.Name, Culture)
            .bciOnlyChart.Caption = Rmngr.GetString(.bciOnlyChart.Name, Culture)
            .bciOnlyPivot.Caption = Rmngr.GetString(.bciOnlyPivot.Name, Culture)
            .bciSelecetionOnly.Caption = Rmngr.GetString(.bciSelecetionOnly.Name, Culture)
            .bciShowColumnGrandTotalsInChart.Caption = Rmngr.GetString(.bciShowColumnGrandTotalsInChart.Name, Culture)
            .bciShowColumnTotalsInChart.Caption = Rmngr.GetString(.bciShowColumnTotalsInChart.Name, Culture)

        End With

    End Sub

End Module
