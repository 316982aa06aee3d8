''' <summary>
''' The page's jobs and the rules they rest on, against the site started by start.sh. Each test sets
''' up the rows of the hospital in web.config first.
''' </summary>
Public Class ParameterSettingsTests

    ''' <summary>
    ''' xUnit creates a new instance for each test. Seeding here therefore resets the hospital's
    ''' rows before every test, so saves in one test never reach another.
    ''' </summary>
    Public Sub New()
        Seed()
    End Sub

    <Fact>
    Public Sub OpenFillsTheFormFromTheStoredRows()
        Dim html As String = New Browser().Open()

        Assert.Equal("1500", InputValue(html, "CashTxt"))
        Assert.True(IsChecked(html, "CashChk"))
        Assert.False(IsChecked(html, "CreditChk"))
        ' The seeded ipc_vscode "T1" is the selected value, and the list also offers one empty
        ' option besides the table's rows.
        Assert.Equal("T1", Options(html, "DoctorVisitDrop")(0))
        Dim rows As Integer = CInt(Sql("SELECT count(*) FROM process_category"))
        Assert.Equal(rows + 1, Options(html, "DoctorVisitDrop").Count)
        Assert.Contains("", Options(html, "DoctorVisitDrop"))
        ' Both service tax boxes are filled from the seeded hospital row, not from ip_parameter.
        Assert.Equal("STX-1", InputValue(html, "ServiceTaxTxt1"))
        Assert.Equal("12.36", InputValue(html, "ServiceTaxTxt2"))
        Assert.Equal("H", Options(html, "CreditCardExpDateDrop")(0))
    End Sub

    <Fact>
    Public Sub SaveStoresTheFormAndShowsItAgain()
        Dim page As New Browser()
        page.Open()

        ' Fields that are not named here keep the values the page rendered, so every other setting
        ' is posted back unchanged.
        Dim html As String = page.Save(False, ("CashTxt", "1600"), ("CreditChk", "on"), ("AdvDescTxt", "Deposit"),
                                       ("IndivitualIPReqChk", "on"), ("LastIndivtlIPNOTxt", "42"), ("idproofreqdrop", "Y"),
                                       ("ServiceTaxTxt1", "STX-2"), ("ServiceTaxTxt2", "14.5"), ("VisitDurAdmission", "2"), ("GatePassChk", "on"))

        Assert.Contains("ShowError('Info', 'Data saved successfully');", html)
        Assert.Equal("1600", Parameter("ipn_cash"))
        Assert.Equal("Y", Parameter("ipc_credittype"))
        Assert.Equal("Deposit", Parameter("ipc_advdesc"))
        Assert.Equal("42", Parameter("ipd_lastipnumber"))
        Assert.Equal("Y", Parameter("ipc_idproofreq"))
        Assert.Equal("2", Parameter("ipc_checkvisit_admission"))
        Assert.Equal("Y", Parameter("gatepass"))
        Assert.Equal("STX-2", Hospital("hoc_serviceregno"))
        Assert.Equal("14.5", Hospital("hod_servicetaxper"))
        Assert.Equal("1600", InputValue(html, "CashTxt"))
        Assert.True(IsChecked(html, "CreditChk"))
        ' Options puts the selected value first, so index 0 is the stored choice.
        Assert.Equal("2", Options(html, "VisitDurAdmission")(0))
        Assert.True(IsChecked(html, "GatePassChk"))
    End Sub

    <Fact>
    Public Sub SaveAsAsyncPostbackOfTheUpdatePanel()
        Dim page As New Browser()
        page.Open()

        ' An asynchronous save returns an UpdatePanel delta rather than a whole page.
        ' GenFunction.RunScript registers the message through ScriptManager, so it arrives as a
        ' scriptStartupBlock.
        Dim delta As String = page.Save(True, ("CashTxt", "1700"))

        Assert.Contains("|updatePanel|updatepanel1|", delta)
        Assert.Contains("|scriptStartupBlock|ScriptContentNoTags|ShowError('Info', 'Data saved successfully');|", delta)
        Assert.Equal("1700", Parameter("ipn_cash"))
    End Sub

    <Fact>
    Public Sub BlockLimitBelowAlertLimitIsRefusedAndAnEqualOneSaved()
        Dim page As New Browser()
        page.Open()

        ' An alert limit of 5000 above a block limit of 3000 is refused as a whole. The seeded
        ' 10000 block limit stays, and so does the cash value of 1500, even though 1600 was
        ' posted.
        Dim html As String = page.Save(False, ("txtAlertLimt", "5000"), ("txtBlockLimit", "3000"), ("CashTxt", "1600"))
        Assert.Contains("ShowError('Warning','Alert limit must be less than block limit');", html)
        Assert.DoesNotContain("Data saved successfully", html)
        Assert.Equal("10000", Parameter("ipn_cashblocklimit"))
        Assert.Equal("1500", Parameter("ipn_cash"))

        ' Equal limits of 3000 and 3000 are saved, so only an alert limit greater than the block
        ' limit is refused.
        html = page.Save(False, ("txtAlertLimt", "3000"), ("txtBlockLimit", "3000"))
        Assert.Contains("Data saved successfully", html)
        Assert.Equal("3000", Parameter("ipn_cashalertlimit"))
        Assert.Equal("3000", Parameter("ipn_cashblocklimit"))
    End Sub

    <Fact>
    Public Sub EmptyNumberBoxesSaveZero()
        Dim page As New Browser()
        page.Open()

        ' Empty number boxes are stored as 0, and this includes the hospital row's tax percentage.
        Dim html As String = page.Save(False, ("CashTxt", ""), ("ServiceTaxTxt2", ""), ("MinHalfHourTxt", ""))

        Assert.Contains("Data saved successfully", html)
        Assert.Equal("0", Parameter("ipn_cash"))
        Assert.Equal("0", Parameter("ipn_minhrforhalfdayrent"))
        Assert.Equal("0", Hospital("hod_servicetaxper"))
    End Sub

    <Fact>
    Public Sub UntickedBoxStoresN()
        Dim page As New Browser()
        page.Open()

        ' Nothing leaves CashChk out of the post, as a browser does for an unticked box.
        page.Save(False, ("CashChk", Nothing))

        Assert.Equal("N", Parameter("ipc_cashtype"))
        Assert.False(IsChecked(page.Html, "CashChk"))
    End Sub

    <Fact>
    Public Sub EmptyCardExpirySettingShowsN()
        ' A NULL column, as opposed to a stored value, is what makes the list show "N".
        Sql("UPDATE hospital SET hoc_creditcardexpdt = NULL WHERE ho_code = @p0", HoCode)

        Assert.Equal("N", Options(New Browser().Open(), "CreditCardExpDateDrop")(0))
    End Sub

    <Fact>
    Public Sub HospitalWithoutParameterRowGetsThePageAndAnErrorLogLine()
        Sql("DELETE FROM ip_parameter WHERE mh_code = @p0", HoCode)
        ' Lines already in the log are counted first, so that only lines added by this request are
        ' searched.
        Dim logged As Integer = If(File.Exists(ErrorLog), File.ReadAllLines(ErrorLog).Length, 0)

        Dim html As String = New Browser().Open()

        ' The page still renders with its save button even though the parameter row is missing.
        Assert.Contains("updateBtnhidden", html)
        Dim added = File.ReadAllLines(ErrorLog).Skip(logged)
        Assert.Contains(added, Function(line) line.Contains("Method Name : FetchData"))
    End Sub

    <Fact>
    Public Sub SaveThatStoresNothingAnswersSavingFailed()
        Dim page As New Browser()
        page.Open()

        ' The database refuses an advance description longer than its column.
        Dim html As String = page.Save(False, ("AdvDescTxt", New String("x"c, 101)), ("CashTxt", "1600"))
        ' ParameterSettingsBLL.SaveData catches the database error and returns False, so the page
        ' answers "Saving Failed" and ipc_advdesc keeps its seeded value.
        Assert.Contains("ShowError('Warning', 'Saving Failed');", html)
        Assert.Equal("Advance", Parameter("ipc_advdesc"))

        ' Without its hospital row the parameter row is not updated either.
        Sql("DELETE FROM hospital WHERE ho_code = @p0", HoCode)
        ' The parameter update finds its row, but the hospital update finds none, so the
        ' transaction is rolled back and the posted 1600 is not kept.
        html = page.Save(False, ("CashTxt", "1600"))
        Assert.Contains("ShowError('Warning', 'Saving Failed');", html)
        Assert.Equal("1500", Parameter("ipn_cash"))
    End Sub
End Class
