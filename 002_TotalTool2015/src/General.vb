' Keeps the program's shared state and the helpers around it. The settings file, one
' "<Tag>value</>" per line, flows through Readinifile, then SetValue for each line, then SetGP,
' which copies the staged module fields into GP. WriteInifile writes the same tags back.
' LoadData_OldVersion resets the measures in GP, splits each tab-separated line of a legacy
' project file and hands it to LoadDataCh, then rescales totals and resizes STform.Data_Grid to
' match GP.NoMeasures. The remaining functions read numbers written with comma or dot, scale
' before/after values for display, format sizes and copy fonts to and from late-bound objects.
Imports VALVIREX

Module General
    Public ThisVersion As String
    Public ThisDate As String
    ''' <summary>
    ''' Integer copies of Word automation enumeration values (wd prefix), kept under their library
    ''' names.
    ''' </summary>
    Public Const wdStory As Integer = 6
    Public Const wdStyleHeading1 As Integer = -2
    Public Const wdFindStop As Integer = 0
    Public Const wdSectionBreakContinuous As Integer = 3
    Public Const wdLine As Integer = 5
    Public Const wdExtend As Integer = 1
    Public Const wdCharacter As Integer = 1
    Public Const wdParagraph As Integer = 4
    Public Const wdCell As Integer = 12
    Public Const wdLineStyleSingle As Integer = 1
    Public Const wdColorAutomatic As Integer = -16777216
    Public Const wdLineStyleNone As Integer = 0
    Public Const wdLineWidth050pt As Integer = 4
    Public Const wdLineWidth150pt As Integer = 12
    Public Const wdBorderTop As Integer = -1
    Public Const wdBorderLeft As Integer = -2
    Public Const wdBorderBottom As Integer = -3
    Public Const wdBorderRight As Integer = -4
    Public Const wdBorderDiagonalDown As Integer = -7
    Public Const wdBorderDiagonalUp As Integer = -8
    ''' <summary>
    ''' Integer copies of Office (mso) line style and tri-state values. msoTrue is -1 and msoCTrue
    ''' is 1.
    ''' </summary>
    Public Const msoLineStyleMixed As Integer = -2
    Public Const msoLineSingle As Integer = 1
    Public Const msoLineThinThin As Integer = 2
    Public Const msoLineThinThick As Integer = 3
    Public Const msoLineThickThin As Integer = 4
    Public Const msoLineThickBetweenThin As Integer = 5
    Public Const msoTrue As Integer = -1
    Public Const msoFalse As Integer = 0
    Public Const msoCTrue As Integer = 1
    Public Const msoTriStateToggle As Integer = -3
    Public Const msoTriStateMixed As Integer = -2
    ''' <summary>
    ''' Integer copies of the Office AutoShape type values, kept under their library names.
    ''' </summary>
    Public Const msoShape16pointStar As Integer = 94
    Public Const msoShape24pointStar As Integer = 95
    Public Const msoShape32pointStar As Integer = 96
    Public Const msoShape4pointStar As Integer = 91
    Public Const msoShape5pointStar As Integer = 92
    Public Const msoShape8pointStar As Integer = 93
    Public Const msoShapeActionButtonBackorPrevious As Integer = 129
    Public Const msoShapeActionButtonBeginning As Integer = 131
    Public Const msoShapeActionButtonCustom As Integer = 125
    Public Const msoShapeActionButtonDocument As Integer = 134
    Public Const msoShapeActionButtonEnd As Integer = 132
    Public Const msoShapeActionButtonForwardorNext As Integer = 130
    Public Const msoShapeActionButtonHelp As Integer = 127
    Public Const msoShapeActionButtonHome As Integer = 126
    Public Const msoShapeActionButtonInformation As Integer = 128
    Public Const msoShapeActionButtonMovie As Integer = 136
    Public Const msoShapeActionButtonReturn As Integer = 133
    Public Const msoShapeActionButtonSound As Integer = 135
    Public Const msoShapeArc As Integer = 25
    Public Const msoShapeBalloon As Integer = 137
    Public Const msoShapeBentArrow As Integer = 41
    Public Const msoShapeBentUpArrow As Integer = 44
    Public Const msoShapeBevel As Integer = 15
    Public Const msoShapeBlockArc As Integer = 20
    Public Const msoShapeCan As Integer = 13
    Public Const msoShapeChevron As Integer = 52
    Public Const msoShapeCircularArrow As Integer = 60
    Public Const msoShapeCloudCallout As Integer = 108
    Public Const msoShapeCross As Integer = 11
    Public Const msoShapeCube As Integer = 14
    Public Const msoShapeCurvedDownArrow As Integer = 48
    Public Const msoShapeCurvedDownRibbon As Integer = 100
    Public Const msoShapeCurvedLeftArrow As Integer = 46
    Public Const msoShapeCurvedRightArrow As Integer = 45
    Public Const msoShapeCurvedUpArrow As Integer = 47
    Public Const msoShapeCurvedUpRibbon As Integer = 99
    Public Const msoShapeDiamond As Integer = 4
    Public Const msoShapeDonut As Integer = 18
    Public Const msoShapeDoubleBrace As Integer = 27
    Public Const msoShapeDoubleBracket As Integer = 26
    Public Const msoShapeDoubleWave As Integer = 104
    Public Const msoShapeDownArrow As Integer = 36
    Public Const msoShapeDownArrowCallout As Integer = 56
    Public Const msoShapeDownRibbon As Integer = 98
    Public Const msoShapeExplosion1 As Integer = 89
    Public Const msoShapeExplosion2 As Integer = 90
    Public Const msoShapeFlowchartAlternateProcess As Integer = 62
    Public Const msoShapeFlowchartCard As Integer = 75
    Public Const msoShapeFlowchartCollate As Integer = 79
    Public Const msoShapeFlowchartConnector As Integer = 73
    Public Const msoShapeFlowchartData As Integer = 64
    Public Const msoShapeFlowchartDecision As Integer = 63
    Public Const msoShapeFlowchartDelay As Integer = 84
    Public Const msoShapeFlowchartDirectAccessStorage As Integer = 87
    Public Const msoShapeFlowchartDisplay As Integer = 88
    Public Const msoShapeFlowchartDocument As Integer = 67
    Public Const msoShapeFlowchartExtract As Integer = 81
    Public Const msoShapeFlowchartInternalStorage As Integer = 66
    Public Const msoShapeFlowchartMagneticDisk As Integer = 86
    Public Const msoShapeFlowchartManualInput As Integer = 71
    Public Const msoShapeFlowchartManualOperation As Integer = 72
    Public Const msoShapeFlowchartMerge As Integer = 82
    Public Const msoShapeFlowchartMultidocument As Integer = 68
    Public Const msoShapeFlowchartOffpageConnector As Integer = 74
    Public Const msoShapeFlowchartOr As Integer = 78
    Public Const msoShapeFlowchartPredefinedProcess As Integer = 65
    Public Const msoShapeFlowchartPreparation As Integer = 70
    Public Const msoShapeFlowchartProcess As Integer = 61
    Public Const msoShapeFlowchartPunchedTape As Integer = 76
    Public Const msoShapeFlowchartSequentialAccessStorage As Integer = 85
    Public Const msoShapeFlowchartSort As Integer = 80
    Public Const msoShapeFlowchartStoredData As Integer = 83
    Public Const msoShapeFlowchartSummingJunction As Integer = 77
    Public Const msoShapeFlowchartTerminator As Integer = 69
    Public Const msoShapeFoldedCorner As Integer = 16
    Public Const msoShapeHeart As Integer = 21
    Public Const msoShapeHexagon As Integer = 10
    Public Const msoShapeHorizontalScroll As Integer = 102
    Public Const msoShapeIsoscelesTriangle As Integer = 7
    Public Const msoShapeLeftArrow As Integer = 34
    Public Const msoShapeLeftArrowCallout As Integer = 54
    Public Const msoShapeLeftBrace As Integer = 31
    Public Const msoShapeLeftBracket As Integer = 29
    Public Const msoShapeLeftRightArrow As Integer = 37
    Public Const msoShapeLeftRightArrowCallout As Integer = 57
    Public Const msoShapeLeftRightUpArrow As Integer = 40
    Public Const msoShapeLeftUpArrow As Integer = 43
    Public Const msoShapeLightningBolt As Integer = 22
    Public Const msoShapeLineCallout1 As Integer = 109
    Public Const msoShapeLineCallout1AccentBar As Integer = 113
    Public Const msoShapeLineCallout1BorderandAccentBar As Integer = 121
    Public Const msoShapeLineCallout1NoBorder As Integer = 117
    Public Const msoShapeLineCallout2 As Integer = 110
    Public Const msoShapeLineCallout2AccentBar As Integer = 114
    Public Const msoShapeLineCallout2BorderandAccentBar As Integer = 122
    Public Const msoShapeLineCallout2NoBorder As Integer = 118
    Public Const msoShapeLineCallout3 As Integer = 111
    Public Const msoShapeLineCallout3AccentBar As Integer = 115
    Public Const msoShapeLineCallout3BorderandAccentBar As Integer = 123
    Public Const msoShapeLineCallout3NoBorder As Integer = 119
    Public Const msoShapeLineCallout4 As Integer = 112
    Public Const msoShapeLineCallout4AccentBar As Integer = 116
    Public Const msoShapeLineCallout4BorderandAccentBar As Integer = 124
    Public Const msoShapeLineCallout4NoBorder As Integer = 120
    Public Const msoShapeMixed As Integer = -2
    Public Const msoShapeMoon As Integer = 24
    Public Const msoShapeNoSymbol As Integer = 19
    Public Const msoShapeNotchedRightArrow As Integer = 50
    Public Const msoShapeNotPrimitive As Integer = 138
    Public Const msoShapeOctagon As Integer = 6
    Public Const msoShapeOval As Integer = 9
    Public Const msoShapeOvalCallout As Integer = 107
    Public Const msoShapeParallelogram As Integer = 2
    Public Const msoShapePentagon As Integer = 51
    Public Const msoShapePlaque As Integer = 28
    Public Const msoShapeQuadArrow As Integer = 39
    Public Const msoShapeQuadArrowCallout As Integer = 59
    Public Const msoShapeRectangle As Integer = 1
    Public Const msoShapeRectangularCallout As Integer = 105
    Public Const msoShapeRegularPentagon As Integer = 12
    Public Const msoShapeRightArrow As Integer = 33
    Public Const msoShapeRightArrowCallout As Integer = 53
    Public Const msoShapeRightBrace As Integer = 32
    Public Const msoShapeRightBracket As Integer = 30
    Public Const msoShapeRightTriangle As Integer = 8
    Public Const msoShapeRoundedRectangle As Integer = 5
    Public Const msoShapeRoundedRectangularCallout As Integer = 106
    Public Const msoShapeSmileyFace As Integer = 17
    Public Const msoShapeStripedRightArrow As Integer = 49
    Public Const msoShapeSun As Integer = 23
    Public Const msoShapeTrapezoid As Integer = 3
    Public Const msoShapeUpArrow As Integer = 35
    Public Const msoShapeUpArrowCallout As Integer = 55
    Public Const msoShapeUpDownArrow As Integer = 38
    Public Const msoShapeUpDownArrowCallout As Integer = 58
    Public Const msoShapeUpRibbon As Integer = 97
    Public Const msoShapeUTurnArrow As Integer = 42
    Public Const msoShapeVerticalScroll As Integer = 101
    Public Const msoShapeWave As Integer = 103
    ''' <summary>
    ''' These shared instances are created when the module is first used, and every caller works on
    ''' the same objects. GP holds the project that SetGP, BlankSavings, LoadDataCh and the scaling
    ''' functions read and change.
    ''' </summary>
    Public EQ As New Equations
    Public CI As New ColumIndexsClass
    Public GP As New Project_class
    Public P As New ProgramOptions
    Public GO As New Graph_Option_Class
    Public CP As New ComputerBased_ProgramOption_Class
    Public RentLines As New RentLines
    ''' <summary>
    ''' The current culture's decimal separator is read once, when the module initialises.
    ''' ThisDecSign and LoadDataCh use it, and a culture change made later is not picked up.
    ''' </summary>
    Public MDP As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    Public program_directory As String = ""
    Public L As New Language_Class
    Public Program_EditMode As Boolean = False

    Public AppPartName As String = ""
    Public DecimalSeparator As String = ""
    Public Energy_Costs As Integer
    Public ChkTT As Integer
    ''' <summary>
    ''' CreateStream adds each new stream to m_streams. The field must already hold a list before
    ''' that call, or Add throws a NullReferenceException.
    ''' </summary>
    Private m_currentPageIndex As Integer
    Private m_streams As IList(Of System.IO.Stream)
    ''' <summary>
    ''' While Break is True, LoadDataCh returns at once and ignores the line. LoadDataCh sets Cont
    ''' for each line it reads.
    ''' </summary>
    Private Break As Boolean
    Private Cont As Boolean

    Public ChangedData As Boolean
    ''' <summary>
    ''' Zero-based column positions in the measure grid, from 0 (the enabled flag) to 17 (the delete
    ''' column).
    ''' </summary>
    Public Const Columnindex_Enabled As Integer = 0
    Public Const Columnindex_No As Integer = 1
    Public Const Columnindex_Names As Integer = 2
    Public Const Columnindex_LifeLength As Integer = 3
    Public Const Columnindex_Invest As Integer = 4
    Public Const Columnindex_SavingHeat As Integer = 5
    Public Const Columnindex_SavingHeatCost As Integer = 6
    Public Const Columnindex_SavingElectical As Integer = 7
    Public Const Columnindex_SavingElecticalCost As Integer = 8
    Public Const Columnindex_SavingCool As Integer = 9
    Public Const Columnindex_SavingCoolCost As Integer = 10
    Public Const Columnindex_SavingAux As Integer = 11
    Public Const Columnindex_SavingTotal As Integer = 12
    Public Const Columnindex_Profit As Integer = 13
    Public Const Columnindex_Rent As Integer = 14
    Public Const Columnindex_RentAcu As Integer = 15
    Public Const Columnindex_LCC As Integer = 16
    Public Const Columnindex_Delete As Integer = 17
    ''' <summary>
    ''' All of the parameters are ignored. Each call returns a new MemoryStream and keeps it in
    ''' m_streams, so the streams outlive the call and stay in the order they were created.
    ''' </summary>
    Private Function CreateStream(ByVal name As String, ByVal fileNameExtension As String, ByVal encoding As System.Text.Encoding, ByVal mimeType As String, ByVal willSeek As Boolean) As System.IO.Stream

        Dim strm As System.IO.Stream = New System.IO.MemoryStream()
        m_streams.Add(strm)
        Return strm
    End Function
    ''' <summary>
    ''' Each line is split on "&gt;". For "&lt;Currency&gt;SEK&lt;/&gt;" this gives
    ''' SA(0)="&lt;Currency" and SA(1)="SEK&lt;/". The tag becomes "CURRENCY" and the value "SEK". A
    ''' line that contains no "&gt;" has no SA(1), so reading it throws IndexOutOfRangeException. If
    ''' the file is missing, only a message is shown and SetGP is not called.
    ''' </summary>
    Sub Readinifile(ByVal Fullname As String)
        Dim AllLine As String
        Dim ATag As String
        Dim SA() As String
        If System.IO.File.Exists(Fullname) Then
            Dim FilStream As New System.IO.StreamReader(Fullname)
            Do While FilStream.Peek <> -1
                AllLine = FilStream.ReadLine
                SA = AllLine.Split(">")
                ' The tag is trimmed and upper-cased to match SetValue's cases. The value keeps
                ' its own case and spaces, and only "</" is removed from it. Text after a second
                ' ">" is dropped.
                ATag = Trim(UCase(SA(0).Replace("<", "")))
                Dim AValue As String = SA(1).Replace("</", "")
                SetValue(ATag, AValue)
            Loop
            FilStream.Close()
            ' SetGP runs only after every line has been read. This way Language, Currency and the
            ' special multipliers staged by SetValue reach GP together.
            SetGP()
        Else
            MsgBox("Reading inifile!" & vbCrLf & "File " & Fullname & " dont exist!")
        End If

    End Sub
    ''' <summary>
    ''' Tags are expected in upper case, and a tag not listed here is ignored. LANGUAGE, CURRENCY
    ''' and the SPECIALMULTI tags only set module fields, which reach GP through SetGP. The *ENABLED
    ''' and ENERGY_AS_INPUT tags write straight into GP, and the program options write into P.
    ''' </summary>
    Public Sub SetValue(ByVal Tag As String, ByVal Value As String)
        Select Case Tag
            Case "LANGUAGE"
                Language = Value
            Case "CURRENCY"
                Currency = Value
            Case "RUNNINGMODE"
                Program_EditMode = InStr(Value, "E") > 0
                P.ProgramAdvanced_Mode = InStr(Value, "A") > 0

            Case "SPECIALMULTI_ENABLED_1"
                ' WriteInifile saves Booleans with ToString as "True" or "False". EuroVal_Boolean
                ' reads "TRUE" (in any case) back as True, so the value survives a round trip.
                SpecialMulti_Enabled_1 = EuroVal_Boolean(Value)
            Case "SPECIALMULTI_NAME_1"
                SpecialMulti_Name_1 = Value
            Case "SPECIALMULTI_VALUE_1"
                ' The value is written with ToString in the current culture. EuroVal_dbl turns a
                ' comma into a dot before Val, so "1,5" reads back as 1.5.
                SpecialMulti_Value_1 = EuroVal_dbl(Value)

            Case "SPECIALMULTI_ENABLED_2"
                SpecialMulti_Enabled_2 = EuroVal_Boolean(Value)
            Case "SPECIALMULTI_NAME_2"
                SpecialMulti_Name_2 = Value
            Case "SPECIALMULTI_VALUE_2"
                SpecialMulti_Value_2 = EuroVal_dbl(Value)
            Case "POWERENABLED"
                GP.PowerEnabled = EuroVal_Boolean(Value)
            Case "COOLENABLED"
                GP.CoolEnabled = EuroVal_Boolean(Value)
            Case "SPLITELENABLED"
                GP.SplitElEnabled = EuroVal_Boolean(Value)
            Case "WATERENABLED"
                GP.WaterEnabled = EuroVal_Boolean(Value)
            Case "ENERGY_AS_INPUT"
                GP.Energy_As_Input = EuroVal_Boolean(Value)

            Case "INDATA_IN_MENU"
                P.Indata_in_menu = EuroVal_Boolean(Value)
            Case "PDF"
                P.PDF = EuroVal_Boolean(Value)
            Case "WORD2007"
                P.Word2007 = EuroVal_Boolean(Value)
            Case "COLUMNS"
                ' The column setting is kept as the raw text from the file, with no parsing.
                P.Columns = (Value)
        End Select
    End Sub
    ''' <summary>
    ''' The file is overwritten. Tags are written in mixed case, and Readinifile upper-cases them
    ''' when reading. Currency comes from GP.Currency, not from the module's Currency field.
    ''' </summary>
    Sub WriteInifile(ByVal Fullname As String)
        Dim FilStream As New System.IO.StreamWriter(Fullname)

        FilStream.Write("<Language>" & Language & "</>" & vbCrLf)
        FilStream.Write("<Currency>" & GP.Currency & "</>" & vbCrLf)

        Dim Runningmode As String = "GDI"
        If Program_EditMode Then Runningmode = Runningmode & "E"
        If P.ProgramAdvanced_Mode Then Runningmode = Runningmode & "A"
        FilStream.Write("<Runningmode>" & Runningmode & "</>" & vbCrLf)

        FilStream.Write("<SpecialMulti_Enabled_1>" & SpecialMulti_Enabled_1.ToString & "</>" & vbCrLf)
        FilStream.Write("<SpecialMulti_Name_1>" & SpecialMulti_Name_1 & "</>" & vbCrLf)
        FilStream.Write("<SpecialMulti_Value_1>" & SpecialMulti_Value_1.ToString & "</>" & vbCrLf)

        FilStream.Write("<SpecialMulti_Enabled_2>" & SpecialMulti_Enabled_2.ToString & "</>" & vbCrLf)
        FilStream.Write("<SpecialMulti_Name_2>" & SpecialMulti_Name_2 & "</>" & vbCrLf)
        FilStream.Write("<SpecialMulti_Value_2>" & SpecialMulti_Value_2.ToString & "</>" & vbCrLf)

        FilStream.Write("<POWERENABLED>" & GP.PowerEnabled.ToString & "</>" & vbCrLf)
        FilStream.Write("<COOLENABLED>" & GP.CoolEnabled.ToString & "</>" & vbCrLf)
        FilStream.Write("<SPLITELENABLED>" & GP.SplitElEnabled.ToString & "</>" & vbCrLf)
        FilStream.Write("<WATERENABLED>" & GP.WaterEnabled.ToString & "</>" & vbCrLf)
        FilStream.Write("<ENERGY_AS_INPUT>" & GP.Energy_As_Input.ToString & "</>" & vbCrLf)


        FilStream.Write("<INDATA_IN_MENU>" & P.Indata_in_menu.ToString & "</>" & vbCrLf)
        FilStream.Write("<PDF>" & P.PDF.ToString & "</>" & vbCrLf)
        FilStream.Write("<WORD2007>" & P.Word2007.ToString & "</>" & vbCrLf)
        ' P.SetColumns(CI) runs just before Columns is written, so whatever it sets on P is what
        ' gets saved.
        P.SetColumns(CI)
        FilStream.Write("<COLUMNS>" & P.Columns.ToString & "</>" & vbCrLf)

        FilStream.Close()
    End Sub
    ''' <summary>
    ''' An empty Language is filled from the culture's display name, cut at the first "(". For
    ''' example, "English (United States)" becomes "English". After that, the staged currency and
    ''' the two special multipliers are copied into GP.SpecialMulti and GP.
    ''' </summary>
    Public Sub SetGP()
        If Language = "" Then
            Dim DispName As String = System.Globalization.CultureInfo.CurrentCulture.DisplayName
            Dim x() As String = DispName.Split("(")
            Language = Trim(x(0))
        End If
        GP.Currency = Currency
        GP.SpecialMulti.Enabled_1 = SpecialMulti_Enabled_1
        GP.SpecialMulti.Name_1 = SpecialMulti_Name_1
        GP.SpecialMulti.Value_1 = SpecialMulti_Value_1
        GP.SpecialMulti.Enabled_2 = SpecialMulti_Enabled_2
        GP.SpecialMulti.Name_2 = SpecialMulti_Name_2
        GP.SpecialMulti.Value_2 = SpecialMulti_Value_2

    End Sub
    ''' <summary>
    ''' USTXT and LocalTXT both return their argument unchanged.
    ''' </summary>
    Function USTXT(ByVal Localtext As String) As String
        USTXT = Localtext
    End Function
    Function LocalTXT(ByVal UStext As String) As String
        LocalTXT = UStext
    End Function
    ''' <summary>
    ''' The arguments are typed as the VariantType enumeration, so they are compared as its integer
    ''' values. When the two are equal, A1 is returned.
    ''' </summary>
    Public Function MaxOf(ByVal A1 As VariantType, ByVal B As VariantType) As VariantType
        If A1 >= B Then
            MaxOf = A1
        Else
            MaxOf = B
        End If
    End Function
    ''' <summary>
    ''' The text gets a line break in front and square brackets around it. For example, "kWh"
    ''' becomes vbCrLf &amp; "[kWh]".
    ''' </summary>
    Function SortBracket(ByVal TextToPrint As String) As String
        SortBracket = vbCrLf & "[" & TextToPrint & "]"
    End Function
    ''' <summary>
    ''' Only measures 1 to NoMeasures are touched; slot 0 is left alone. When energy is the input,
    ''' the energy side of heat, electricity, internal electricity, cooling and water is blanked;
    ''' otherwise the cost side is. Saving_Aux_Cost is not changed.
    ''' </summary>
    Public Sub BlankSavings()
        For i = 1 To GP.NoMeasures
            If GP.Energy_As_Input Then
                GP.Saving_Heat(i).Set_EnergyBlank()
                GP.Saving_El(i).Set_EnergyBlank()
                GP.Saving_El_Int(i).Set_EnergyBlank()
                GP.Saving_Cool(i).Set_EnergyBlank()
                GP.Saving_Water(i).Set_EnergyBlank()

            Else
                GP.Saving_Heat(i).Set_CostBlank()
                GP.Saving_El(i).Set_CostBlank()
                GP.Saving_El_Int(i).Set_CostBlank()
                GP.Saving_Cool(i).Set_CostBlank()
                GP.Saving_Water(i).Set_CostBlank()
            End If
        Next i
    End Sub
    Public Sub Global_End()
        ' Closing STform, the main form, is how the program ends.
        STform.Close()
    End Sub
    ''' <summary>
    ''' The parameter P hides the module-level P, so everything here is written into the project
    ''' that is passed in. LifeTime uses Val, which accepts only a dot as decimal separator, so
    ''' "12,5" gives 12. Heat, electricity and cooling are set from cost text.
    ''' </summary>
    Public Sub Set_CostMeasure_No(ByVal P As Project_class, ByVal No As Integer, ByVal NameS As String, ByVal InvestmentS As String, ByVal LifeTimeS As String, ByVal Saving_HeatS As String, ByVal Saving_ElS As String, ByVal Saving_CoolS As String, ByVal Saving_AuxS As String)
        Dim icv As Integer
        If P.Energy_As_Input Then icv = 1 Else icv = 0
        P.MeasureNo(No) = No
        P.MeasureName(No) = NameS
        P.Investment(No).SetValueFromText(InvestmentS)
        P.LifeTime(No) = Val(LifeTimeS)
        P.Saving_Heat(No).Set_CostValueFromText(Saving_HeatS)
        P.Saving_El(No).Set_CostValueFromText(Saving_ElS)
        P.Saving_Cool(No).Set_CostValueFromText(Saving_CoolS)
        P.Saving_Aux_Cost(No).SetValueFromText(Saving_AuxS)
    End Sub
    ''' <summary>
    ''' This matches Set_CostMeasure_No, except that heat, electricity and cooling are set from
    ''' energy text. The auxiliary saving is still set as a cost.
    ''' </summary>
    Public Sub Set_EnergytMeasure_No(ByVal P As Project_class, ByVal No As Integer, ByVal NameS As String, ByVal InvestmentS As String, ByVal LifeTimeS As String, ByVal Saving_HeatS As String, ByVal Saving_ElS As String, ByVal Saving_CoolS As String, ByVal Saving_AuxS As String)
        Dim icv As Integer
        If P.Energy_As_Input Then icv = 1 Else icv = 0
        P.MeasureNo(No) = No
        P.MeasureName(No) = NameS
        P.Investment(No).SetValueFromText(InvestmentS)
        P.LifeTime(No) = Val(LifeTimeS)
        P.Saving_Heat(No).Set_EnergyValueFromText(Saving_HeatS)
        P.Saving_El(No).Set_EnergyValueFromText(Saving_ElS)
        P.Saving_Cool(No).Set_EnergyValueFromText(Saving_CoolS)
        P.Saving_Aux_Cost(No).SetValueFromText(Saving_AuxS)

    End Sub
    Public Function GetSort_with_BRACKET(ByVal Type_ As Integer, ByVal Index_ As Integer) As String
        ' Wraps the GetSort text in square brackets. If GetSort returns its error text, that text
        ' is bracketed too.
        GetSort_with_BRACKET = "[" & GetSort(Type_, Index_) & "]"
    End Function
    Public Function GetSortPerYear_with_BRACKET(ByVal Type_ As Integer, ByVal Index_ As Integer) As String
        ' The result is "[" followed by the GetSort text, "/", the localised "peryear" text for
        ' STform, and "]".
        GetSortPerYear_with_BRACKET = "[" & GetSort(Type_, Index_) & "/" & L.Text(STform, "peryear") & "]"
    End Function
    Public Sub GetInfoFromProjectFile(ByVal FullFilename As String)

    End Sub
    ''' <summary>
    ''' Only the first 25 lines are checked. The first line that contains Tag anywhere is used, and
    ''' the text after the first Len(Tag) characters is returned with "&lt;/&gt;" removed. For
    ''' example, with Tag "&lt;Title&gt;", the line "&lt;Title&gt;Office&lt;/&gt;" returns "Office".
    ''' A file of fewer than 25 lines that lacks the tag makes LineInput read past the end and
    ''' throw.
    ''' </summary>
    Public Function GetInfoFromProjectFile_Tag(ByVal FullFilename As String, ByVal Tag As String) As String
        Dim filnr As Integer = FreeFile()
        FileOpen(filnr, FullFilename, OpenMode.Input)
        Dim i As Integer
        For i = 1 To 25
            Dim S As String = LineInput(filnr)
            If InStr(S, Tag) > 0 Then
                GetInfoFromProjectFile_Tag = Replace(Mid(S, Len(Tag) + 1), "</>", "")
                FileClose(filnr)
                Exit Function
            End If
        Next
        FileClose(filnr)
        GetInfoFromProjectFile_Tag = "Not found"
    End Function

    ''' <summary>
    ''' Type_ picks a unit text from GP.SpecialMulti: 1 for saving cost, 2 for energy, 3 for
    ''' investment, 4 for power, and 5 or 7 for water. Index_ must be 0 to 8, or 1 to 8 for type 2.
    ''' Any other pair, including type 6, returns an error text and does not throw.
    ''' </summary>
    Public Function GetSort(ByVal Type_ As Integer, ByVal Index_ As Integer) As String
        Select Case Type_
            Case 1
                Select Case Index_
                    Case 0 To 8
                        Return GP.SpecialMulti.Sort_Savingcost
                    Case Else
                        Return "Incorrect value GetSort Type = " & Type_ & "  Index = " & Index_
                End Select
            Case 2
                Select Case Index_
                    Case 1 To 8
                        Return GP.SpecialMulti.Sort_Energy
                    Case Else
                        Return "Incorrect value GetSort Type = " & Type_ & "  Index = " & Index_
                End Select
            Case 3
                Select Case Index_
                    Case 0 To 8
                        Return GP.SpecialMulti.Sort_Investment
                    Case Else
                        Return "Incorrect value GetSort Type = " & Type_ & "  Index = " & Index_
                End Select
            Case 4
                Select Case Index_
                    Case 0 To 8
                        Return GP.SpecialMulti.Sort_Power
                    Case Else
                        Return "Incorrect value GetSort Type = " & Type_ & "  Index = " & Index_
                End Select
            Case 5
                Select Case Index_
                    Case 0 To 8
                        Return GP.SpecialMulti.Sort_Water
                    Case Else
                        Return "Incorrect value GetSort Type = " & Type_ & "  Index = " & Index_
                End Select
            Case 7
                Select Case Index_
                    Case 0 To 8
                        Return GP.SpecialMulti.Sort_Water
                    Case Else
                        Return "Incorrect value GetSort Type = " & Type_ & "  Index = " & Index_
                End Select

            Case Else
                Return "Incorrect value GetSort Type = " & Type_ & "  Index = " & Index_
        End Select
    End Function
    ''' <summary>
    ''' File number 1 is opened directly. Measures 0 to the current NoMeasures are reset with "-"
    ''' before the file's own measure count (the Nrog line) is read. Lines go to LoadDataCh until
    ''' one starts with "EndOfData" or the file ends.
    ''' </summary>
    Sub LoadData_OldVersion(ByVal FileName As String)

        Dim Sa(12) As String
        Dim BreakFile As Boolean = False
        Dim CurrentX As Single
        Dim P1() As String
        ReDim P1(100)
        Dim filnr As Integer = 1
        FileOpen(filnr, FileName, OpenMode.Input)
        For MeasureIndex As Integer = 0 To GP.NoMeasures
            GP.ResetMeasure(MeasureIndex, "-", 1)
        Next

        Dim j As Integer = 0
        ' FileVersion is passed to LoadDataCh by value and stays 1 here, so every line is handled
        ' with version 1 factors.
        Dim FileVersion As Long = 1, I As Integer, TekstV As String, S As String, k As Integer
        Do
            TekstV = LineInput(filnr)
            S = TekstV
            k = InStr(S, vbTab)
            I = 1
            ' Up to 11 fields are cut at tabs, and the rest goes into the next slot. The unused
            ' slots up to Sa(12) are filled with "-". For "MyName<tab>3<tab>Roof", Sa(1)="MyName",
            ' Sa(2)="3", Sa(3)="Roof" and Sa(4) to Sa(12) are "-". A line with more than 12 fields
            ' keeps its extra tabs in Sa(12).
            Do While k > 0 And I < 12
                Sa(I) = Left(S, k - 1)
                S = Mid(S, k + 1)
                k = InStr(S, vbTab)
                I += 1
            Loop
            Sa(I) = S
            I += 1
            Do While I < 13
                Sa(I) = "-"
                I += 1
            Loop

            If Sa(1) = "EndOfData" Then Exit Do
            LoadDataCh(FileVersion, Sa)
            If j > 0 Then
                TekstV = "Felifil1 " & j & "Felifil2 Felifil3 "
                TekstV = TekstV & " " & Chr(34) & P1(0) & Chr(34)
                For I = 1 To j - 1
                    TekstV = TekstV & "," & Chr(34) & P1(I) & Chr(34)
                Next I
                MsgBox(TekstV, MsgBoxStyle.RetryCancel, "Felifil4")
            End If
            If FileVersion = 1 Then
                CurrentX = 1
            Else
                CurrentX = 1
            End If
        Loop Until EOF(filnr) Or BreakFile

        FileClose(filnr)

        ' After loading, the heat and electricity "after" energy values are multiplied by the
        ' building area and divided by 1000. For example, "120" with an area of 500 gives 60,
        ' written as "60.0000" with the culture's separator.
        GP.Saving_Heat(0).Set_AfterEnergyValueFromText(Format(EuroVal_dbl(GP.Saving_Heat(0).Energy_After.Text) * GP.AreaOfBuilding_Get / 1000, "0.0000"))
        GP.Saving_El(0).Set_AfterEnergyValueFromText(Format(EuroVal_dbl(GP.Saving_El(0).Energy_After.Text) * GP.AreaOfBuilding_Get / 1000, "0.0000"))

        ' These four features are switched off after a legacy load, whatever the settings file had
        ' set.
        GP.WaterEnabled = False
        GP.CoolEnabled = False
        GP.SplitElEnabled = False
        GP.PowerEnabled = False
        ' Slot 0 of Saving_Aux_Cost_After gets the sum of the auxiliary cost over measures 1 to
        ' NoMeasures. Set_Text then updates its text.
        GP.Saving_Aux_Cost_After(0).Result = 0
        For I = 1 To GP.NoMeasures
            GP.Saving_Aux_Cost_After(0).Result = GP.Saving_Aux_Cost_After(0).Result + GP.Saving_Aux_Cost(I).Result
        Next
        GP.Saving_Aux_Cost_After(0).Set_Text()

        ' Extend or reduce STform.Data_Grid
        If STform.Data_Grid.Rows.Count > GP.NoMeasures + 1 Then
            ' Row 1 is removed again and again, so row 0 is never removed. The grid ends with
            ' NoMeasures + 1 rows. For example, 8 rows and 5 measures means 2 removals.
            For I = 1 To STform.Data_Grid.Rows.Count - (GP.NoMeasures + 1)
                STform.Data_Grid.Rows.Remove(STform.Data_Grid.Rows(1))
            Next I
        End If
        If STform.Data_Grid.Rows.Count < GP.NoMeasures + 1 Then
            For I = 1 To GP.NoMeasures + 1 - STform.Data_Grid.Rows.Count
                STform.Data_Grid.Rows.Add()
            Next I
        End If
        ' GP is renumbered for the new measure count before STform.DrawData redraws the grid.
        GP.SetNumber(GP.NoMeasures)
        STform.DrawData()
    End Sub
    ''' <summary>
    ''' S(1) is the key. Header keys carry their value in S(2). Measure keys carry a zero-based
    ''' measure index in S(2), which is stored at index + 1, and the value in S(3). Numbers go
    ''' through Val after commas become dots, so "2,5" reads as 2.5.
    ''' </summary>
    Public Sub LoadDataCh(ByVal FileVersion As Long, ByVal S() As String)
        Dim x As Double, WsDecFac As Double, WsDecFacM2 As Double
        Dim CostDecFac As Double, EnergyDecMwh As Double, PreText As String
        If Break Then Exit Sub
        If S(1) = "FileInfo" Then Exit Sub
        If FileVersion = 1 Then CostDecFac = 0.001 Else CostDecFac = 1
        If FileVersion = 1 Then EnergyDecMwh = 0.001 Else EnergyDecMwh = 1
        If FileVersion = 1 Then WsDecFac = 1000 Else WsDecFac = 1
        If FileVersion = 1 Then WsDecFacM2 = 1 Else WsDecFacM2 = 1
        Dim Nr As Integer, Nrt As Integer, ND As Double
        PreText = S(1) & " = " & S(2) & " (" & S(3) & ")"
        ' Cont is True for every key except the three file header keys. "FileInfo" lines have
        ' already returned above.
        Cont = S(1) <> "FileInfo" And S(1) <> "FileVersion" And S(1) <> "FileDate"
        Select Case S(1)
            Case "FileInfo"
                FileInfo = S(2)
            Case "FileVersion"
                ' This assigns the ByVal parameter, which hides the module field of the same name,
                ' so neither the caller nor the module field sees the change.
                FileVersion = S(2)
            Case "FileDate"
                FileDate = S(2)
            Case "Title"
                GP.Name = S(2)
            Case "Nrog"
                GP.NoMeasures = Val(Replace(S(2), ",", "."))
            Case "ActIndex"
                ActIndex = Val(Replace(S(2), ",", "."))
            Case "PrintText"
                GO.PrintText = (Not (Val(Replace(S(2), ",", ".")) = 0))
            Case "ViewedDiag"
                ViewedDiag = Val(Replace(S(2), ",", "."))
            Case "ListIndexs"
                ListIndexs = Val(Replace(S(2), ",", "."))
            Case "Focus"
                Focus = S(2)
            Case "MSCax"
                GP.View.Investment.ScaleMax = Val(Replace(S(2), ",", "."))
            Case "MSCay"
                GP.View.Saving.ScaleMax = Val(Replace(S(2), ",", "."))
            Case "MSCaPx"
                GP.View.Investment.ScaleGrid1 = Val(Replace(S(2), ",", "."))
                GP.View.Investment.ScaleGrid2 = Val(Replace(S(2), ",", "."))
            Case "MSCaPy"
                GP.View.Saving.ScaleGrid1 = Val(Replace(S(2), ",", "."))
                GP.View.Saving.ScaleGrid2 = Val(Replace(S(2), ",", "."))
            Case "Fonttext"
                GO.FontSize = Val(Replace(S(2), ",", "."))
            Case "Years"
                GP.SpecialMulti.Calc_Time = Val(Replace(S(2), ",", "."))
            Case "KrPerKwh_V"
                ' Prices are divided by 1000 on the way in. SetPriceInt then runs after each
                ' change.
                GP.Price_Heat = Val(Replace(S(2), ",", ".")) / 1000
                GP.SetPriceInt()
            Case "KrPerKwh_El"
                GP.Price_El = Val(Replace(S(2), ",", ".")) / 1000
                GP.SetPriceInt()
            Case "TotStart_V"
                ' After the first Replace the text holds no comma, so the value arrives with a dot
                ' as separator. LoadData_OldVersion later rescales it by the building area.
                GP.Saving_Heat(0).Set_AfterEnergyValueFromText(Replace(Replace(S(2), ",", "."), ",", MDP))
            Case "TotStart_E"
                GP.Saving_El(0).Set_AfterEnergyValueFromText(Replace(Replace(S(2), ",", "."), ",", MDP))
            Case "AreaT"
                GP.AreaOfBuilding_Set(Val(Replace(S(2), ",", ".")))
            Case "VPrim"
                ' VPrim decides which measure lines are used. With 0 the cost lines are read, with
                ' 1 the kWh lines, with 2 the per-m² lines, and with 999 the total lines. Any
                ' non-zero value sets Energy_As_Input. Measure lines read before this line see
                ' VPrim's earlier value.
                VPrim = Val(S(2))
                If VPrim = 0 Then GP.Energy_As_Input = False Else GP.Energy_As_Input = True
            Case "PrintNr"
                PrintNr = CLng(S(2))
            Case "L"
            Case "MyBruk"
                GP.LifeTime(Val(S(2)) + 1) = Val(Replace(S(3), ",", "."))
            Case "MyKost"
                GP.Investment(Val(S(2)) + 1).SetValueFromText(Replace(S(3), ",", "."))
            Case "MyVBesp"
                If VPrim = 0 Then
                    Nr = Val(S(2)) + 1
                    ' For example, a value of 2 with Price_Heat 0.5 gives x = 2,000,000 as the
                    ' cost and ND = 2,000,000 / 0.5 / 1000 = 4000 as the energy. A price of 0
                    ' makes ND infinite.
                    x = Val(Replace(S(3), ",", ".")) * 1000 ^ 2
                    ND = x / GP.Price_Heat / 1000
                    GP.Saving_Heat(Nr).Cost.SetValueFromText(x)
                    GP.Saving_Heat(Nr).Set_EnergyValue(ND)
                End If
            Case "MyVBespkWh"
                If VPrim = 1 Then
                    Nr = Val(S(2)) + 1
                    ' For example, a value of 3 with Price_Heat 0.5 gives x = 3000 as the energy
                    ' and ND = 3000 × 0.5 × 1000 = 1,500,000 as the cost.
                    x = Val(Replace(S(3), ",", ".")) * 1000
                    ND = x * GP.Price_Heat * 1000
                    GP.Saving_Heat(Nr).Energy.SetValueFromText(x)
                    GP.Saving_Heat(Nr).Set_CostValue(ND)
                End If
            Case "MyVBespkWhM2"
                If VPrim = 2 Then
                    Nr = Val(S(2)) + 1
                    ND = Val(Replace(S(3), ",", "."))
                    ' The area comes from the AreaT line, so AreaT must come earlier in the file.
                    ' For example, 0.2 per m² with an area of 500 gives x = 100,000.
                    x = ND * GP.AreaOfBuilding_Get * 1000
                    ND = x * GP.Price_Heat * 1000
                    GP.Saving_Heat(Nr).Energy.SetValueFromText(x)
                    GP.Saving_Heat(Nr).Set_CostValue(ND)
                End If
            Case "MyEBesp"
                If VPrim = 0 Then
                    Nr = Val(S(2)) + 1
                    ' This follows the heat cost case, but ND now holds the cost and x the energy,
                    ' using Price_El.
                    ND = Val(Replace(S(3), ",", ".")) * 1000 ^ 2
                    x = ND / GP.Price_El / 1000
                    GP.Saving_El(Nr).Cost.SetValueFromText(ND)
                    GP.Saving_El(Nr).Set_EnergyValue(x)
                End If
            Case "MyEBespkWh"
                If VPrim = 1 Then
                    Nr = Val(S(2)) + 1
                    x = Val(Replace(S(3), ",", ".")) * 1000
                    ND = x * GP.Price_El * 1000
                    GP.Saving_El(Nr).Energy.SetValueFromText(x)
                    GP.Saving_El(Nr).Set_CostValue(ND)
                End If
            Case "MyEBespkWhM2"
                If VPrim = 2 Then
                    Nr = Val(S(2)) + 1
                    ND = Val(Replace(S(3), ",", "."))
                    x = ND * GP.AreaOfBuilding_Get * 1000
                    ND = x * GP.Price_El * 1000
                    GP.Saving_El(Nr).Energy.SetValueFromText(x)
                    GP.Saving_El(Nr).Set_CostValue(ND)
                End If
            Case "MyOBesp"
                ' The auxiliary cost is read for any VPrim of 0 or above.
                If VPrim >= 0 Then GP.Saving_Aux_Cost(Val(S(2)) + 1).SetValueFromText(Val(Replace(S(3), ",", ".")))
            Case "MyTBesp"
                ' Totals are read only when VPrim is 999.
                If VPrim = 999 Then GP.Saving_Total(Val(S(2)) + 1).Cost.SetValueFromText(Val(Replace(S(3), ",", ".")))
            Case "MyTBespkWh"
                If VPrim = 999 Then GP.Saving_Total(Val(S(2)) + 1).Energy.SetValueFromText(Val(Replace(S(3), ",", ".")))
            Case "MyTBespkWhM2"
                If VPrim = 999 Then GP.Saving_Total(Val(S(2)) + 1).Energy.SetValueFromText(Val(Replace(S(3), ",", ".")))
            Case "MyName"
                GP.MeasureName(Val(S(2)) + 1) = S(3)
            Case "MyNr"
                GP.MeasureNo(Val(S(2)) + 1) = Val(Replace(S(3), ",", "."))
            ' Keys with empty cases, and keys not listed at all, are accepted and ignored.
            Case "MyProc"
            Case "MyNoSort"
            Case "DataPerM2"
            Case "Colur"
            Case "Orientering"
            Case "Printerorient"
            Case "DemandRentDraw"
            Case "DemandRentValue"
                GP.SpecialMulti.Calc_Rent = Val(Replace(S(2), ",", "."))
            Case "SOBespData"
            Case "SOKostData"
            Case "SOEBespData"
            Case "SOVBespData"
            Case "SOOBespData"
            Case "SizeOption"
                If S(2) = "True" Then

                End If
            Case "Costincrease"
                GP.InflationRate = Val(Replace(S(2), ",", "."))
            Case "ShowLastMeasure"
            Case "SpecialRentLines"
            Case "SpecialRent_AntalRäntlinger"
            Case "KompensateRent"
                ' The value is stored on DrawDiagram_24N.
                DrawDiagram_24N.KompensateRent = Val(Replace(S(2), ",", "."))
            Case "TextMove"
                ' TextMove and Font values are parsed into locals only and then dropped.
                Nr = Val(Replace(S(2), ",", "."))
                Nrt = Val(Replace(S(3), ",", "."))
            Case "Font"
                Nr = Val(Replace(S(2), ",", "."))
                Nrt = Val(Replace(S(3), ",", "."))
        End Select
    End Sub
    ''' <summary>
    ''' Only the text "false", in any case (a cell's False reads "False"), gives False. "" or any
    ''' other text gives True.
    ''' </summary>
    Function BoolCH(ByVal Text As String) As Boolean
        If LCase(Text) = "false" Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' A new PrinterSettings starts on the default printer. If reading its name throws, the result
    ''' is "".
    ''' </summary>
    Function DefaultPrinterName() As String


        Dim pd As New System.Drawing.Printing.PrinterSettings

        Try
            DefaultPrinterName = pd.PrinterName
        Catch ex As Exception
            DefaultPrinterName = ""
        Finally
            pd = Nothing
        End Try
    End Function
    ''' <summary>
    ''' StoredFont_ is late-bound and must expose FontName, Size, Bold, Italic, Underline and
    ''' Strikeout. Size is multiplied by Correction, so size 10 with a Correction of 1.5 gives a
    ''' 15-point font.
    ''' </summary>
    Public Function StoredFont(ByVal StoredFont_ As Object, Optional ByVal Correction As Double = 1) As System.Drawing.Font
        Dim BaseFont As New System.Drawing.Font(CStr(StoredFont_.FontName), CSng(StoredFont_.Size * Correction))
        If StoredFont_.Bold Then BaseFont = New System.Drawing.Font(BaseFont, System.Drawing.FontStyle.Bold)
        If StoredFont_.Italic Then BaseFont = New System.Drawing.Font(BaseFont, System.Drawing.FontStyle.Italic)
        If StoredFont_.Underline Then BaseFont = New System.Drawing.Font(BaseFont, System.Drawing.FontStyle.Underline)
        If StoredFont_.Strikeout Then BaseFont = New System.Drawing.Font(BaseFont, System.Drawing.FontStyle.Strikeout)
        StoredFont = BaseFont
    End Function
    ''' <summary>
    ''' Writes the six members that StoredFont reads back, so the two functions round-trip when
    ''' Correction is 1.
    ''' </summary>
    Public Sub StoreNewFont(ByVal NewFont As System.Drawing.Font, ByVal StoredFont As Object)
        StoredFont.FontName = NewFont.FontFamily.Name
        StoredFont.Size = NewFont.Size
        StoredFont.Bold = NewFont.Bold
        StoredFont.Italic = NewFont.Italic
        StoredFont.Underline = NewFont.Underline
        StoredFont.Strikeout = NewFont.Strikeout
    End Sub
    ''' <summary>
    ''' Val ignores the culture, skips blanks and stops at the first character it cannot read. So
    ''' "1,5" gives 1.5, "1 200,5" gives 1200.5, "1.234,5" gives 1.234, "12abc" gives 12 and ""
    ''' gives 0.
    ''' </summary>
    Public Function EuroVal(ByVal Text As String) As Double
        Dim A As String, v As Double
        A = Replace(Text, ",", ".")
        v = Val(A)
        EuroVal = v
    End Function
    ''' <summary>
    ''' Gives the same result as EuroVal.
    ''' </summary>
    Public Function EuroVal_dbl(ByVal Text As String) As Double
        Dim A As String, v As Double
        A = Replace(Text, ",", ".")
        v = Val(A)
        EuroVal_dbl = v
    End Function
    ''' <summary>
    ''' CLng rounds halves to the even number, so "2,5" gives 2 and "3,5" gives 4. A value outside
    ''' the Long range throws OverflowException.
    ''' </summary>
    Public Function EuroVal_long(ByVal Text As String) As Long
        Dim A As String, v As Double
        A = Replace(Text, ",", ".")
        v = Val(A)
        EuroVal_long = CLng(v)
    End Function
    ''' <summary>
    ''' The text is trimmed and compared without case, and only "TRUE" or "SANN" gives True. Empty
    ''' or any other text gives False, which is the opposite default from BoolCH.
    ''' </summary>
    Public Function EuroVal_Boolean(ByVal Text As String) As Boolean
        If Trim(UCase(Text)) = "TRUE" Or Trim(UCase(Text)) = "SANN" Then EuroVal_Boolean = True Else EuroVal_Boolean = False
    End Function
    ''' <summary>
    ''' The first band whose limit is exceeded wins. For example, 1,234,567 gives "1 000 000",
    ''' 75,000 gives "75 000", 1500.6 gives "1501" and exactly 50,000 gives "50000". Zero and
    ''' negative values use "0.000".
    ''' </summary>
    Function NiceView(ByVal Value As Double) As String
        Select Case Value
            Case Is > 999999999999.0
                NiceView = "very large"
            Case Is > 999999999
                NiceView = CLng(Value / 1000000000) & " 000 000 000"
            Case Is > 999999
                NiceView = CLng(Value / 1000000) & " 000 000"
            Case Is > 50000
                NiceView = CStr(CLng(Value / 1000)) & " 000"
            Case Is > 1000
                NiceView = CLng(Value)
            Case Is > 100
                NiceView = Format(Value, "0.0")
            Case Is > 10
                NiceView = Format(Value, "0.00")
            Case Else
                NiceView = Format(Value, "0.000")
        End Select
    End Function
    ''' <summary>
    ''' IndexMode picks a scale. Modes 0 to 2 multiply by 1000, keep the value or divide by 1000.
    ''' Modes 3 to 5 also divide by the building area, so 200 with an area of 400 in mode 3 gives
    ''' 500. Mode 6 divides by a million, and modes 7 and up return the value unchanged. An area of
    ''' 0 gives an infinite or NaN result.
    ''' </summary>
    Public Function GetValueOfSort_BFAFCost(ByVal Value As Double) As Double
        Select Case GP.ScaleOf_BeforeAfter.Cost.IndexMode
            Case 0
                Return Value * 1000
            Case 1
                Return Value
            Case 2
                Return Value / 1000
            Case 3
                Return Value / GP.AreaOfBuilding_Get * 1000
            Case 4
                Return Value / GP.AreaOfBuilding_Get
            Case 5
                Return Value / GP.AreaOfBuilding_Get / 1000
            Case 6
                Return Value / 1000000
            Case 7
                Return Value
            Case 8
                Return Value
            Case 9
                Return Value
            Case Else
                Return Value
        End Select
    End Function
    ''' <summary>
    ''' This scales the same way as the cost function, shifted by a factor of 1000. Mode 0
    ''' multiplies by a million, and mode 4 gives value ÷ area × 1000. Mode 6 divides by 1000, and
    ''' modes 7 and up return the value unchanged.
    ''' </summary>
    Public Function GetValueOfSort_BFAFEnergy(ByVal Value As Double) As Double
        Select Case GP.ScaleOf_BeforeAfter.Energy.IndexMode
            Case 0
                Return Value * 1000000
            Case 1
                Return Value * 1000
            Case 2
                Return Value
            Case 3
                Return Value / GP.AreaOfBuilding_Get * 1000000
            Case 4
                Return Value / GP.AreaOfBuilding_Get * 1000
            Case 5
                Return Value / GP.AreaOfBuilding_Get
            Case 6
                Return Value / 1000
            Case 7
                Return Value
            Case 8
                Return Value
            Case 9
                Return Value
            Case Else
                Return Value
        End Select
    End Function
    Public Function GetValueOfSort_BFAFPoperty(ByVal Value As Double) As Double

        ' The value is returned unchanged for every scale.
        Return Value

    End Function
    Function ThisDecSign(ByVal Instring As String) As String
        ' Dots become commas first, then every comma becomes MDP, so both separators end up as the
        ' culture's separator. With MDP "," the text "1.5" becomes "1,5"; with MDP "." it stays
        ' "1.5".
        ThisDecSign = Replace(Replace(Instring, ".", ","), ",", MDP)
    End Function
    ''' <summary>
    ''' In a VB.NET declaration list, names without their own As take the next declared type, so
    ''' ActIndex and ViewedDiag are Strings. The Val results that LoadDataCh assigns to them are
    ''' stored as text.
    ''' </summary>
    Public ListIndexs As String, ActIndex, ViewedDiag, PrintText As String, Focus As String, MSCaX As String, MSCaY As String, MSCaPx As String, MSCaPy As String, FontSize As String
    Public Years As String, KrPerKwh_V As String, KrPerKwh_El As String, TotStart_V As String, TotStart_E As String, AreaT As String
    Public Nrog As Long, Nro_Text As String, PrintNr As Long

    Public OldVPrim As String
    ''' <summary>
    ''' VPrim holds the Double from Val and is compared with 0, 1, 2 and 999 in LoadDataCh.
    ''' </summary>
    Public VPrim As Object, FileInfo As String
    ''' <summary>
    ''' FileDate and Language are Strings by the same declaration-list rule. SetGP fills an empty
    ''' Language from the culture.
    ''' </summary>
    Public FileVersion As Long, FileDate, Language, Currency As String
    ''' <summary>
    ''' Staging fields filled by SetValue and copied into GP by SetGP. The Single type narrows the
    ''' Double that EuroVal_dbl returns.
    ''' </summary>
    Public SpecialMulti_Enabled_1 As Boolean
    Public SpecialMulti_Name_1 As String
    Public SpecialMulti_Value_1 As Single

    Public SpecialMulti_Enabled_2 As Boolean
    Public SpecialMulti_Name_2 As String
    Public SpecialMulti_Value_2 As Single

    ''' <summary>
    ''' A version such as "2.10.3" as "002010003", so that versions compare part by part as text.
    ''' Missing parts count as 0.
    ''' </summary>
    Public Function VersionKey(ByVal Version As String) As String
        ' The two extra dots make sure three parts exist. For example, "2.10" splits into "2",
        ' "10", "" and "", which gives "002010000". Text order matches numeric order only while
        ' each part is between 0 and 999.
        Dim Parts() = Split(Version & "..", ".")
        Return Format(Val(Parts(0)), "000") & Format(Val(Parts(1)), "000") & Format(Val(Parts(2)), "000")
    End Function

    ''' <summary>
    ''' Shows NewImage in PB and frees the image it replaces.
    ''' </summary>
    Public Sub ReplaceImage(ByVal PB As PictureBox, ByVal NewImage As Image)
        ' The old image is disposed only after the box shows the new one. NewImage must not be the
        ' image already shown, or it is disposed while still on display.
        Dim OldImage As Image = PB.Image
        PB.Image = NewImage
        If OldImage IsNot Nothing Then OldImage.Dispose()
    End Sub

End Module
