Imports Cylaza.Mediware.CAS.Domain
Imports System.Reflection.MethodBase
Imports System.Data
Imports System.Web.UI.WebControls
Imports System.Web.UI
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.SqlDataLayer
Imports System.Data.SqlClient


Partial Class IP_ParameterSettings
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' One GenFunction per page instance, used to register the client-side messages.
    ''' </summary>
    Dim _genfunc As New GenFunction
    ''' <summary>
    ''' Controls are filled only on the first request. On postback they keep the posted values, so
    ''' the save handler reads what the user chose.
    ''' </summary>
    Protected Sub Page_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' The Try wraps the whole first-load branch, so a failure there goes to the log file
        ' instead of an error page.
        Try
            ' On postback FetchData is not called here. The save handler calls it itself after
            ' SaveData, so lists and stored values are rebuilt once per save and not twice.
            If Not IsPostBack Then
                Call FetchData()
            End If
        Catch ex As Exception
            ' The log line holds this page's file name, the method name from reflection, and the
            ' exception's message and source. The stack trace is not written, so the failing
            ' column or control has to be worked out from the message.
            Dim appSettingsObj As New Cylaza.Mediware.CAS.SqlDataLayer.AppSettings
            ' The exception is logged and not rethrown, so the page still renders.
            appSettingsObj.SaveTextToFile("ParameterSettings.aspx.vb; Method Name : " & GetCurrentMethod.Name & ", Exception Name: " & ex.Message & " Exception Source : " & ex.Source, Nothing, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Fills every control from the stored parameters for the hospital in Session("HoCode"). Any
    ''' error stops the fill at that point and is only logged, so later controls keep their previous
    ''' state. Such errors include a missing session value, an absent column or an empty table.
    ''' </summary>
    Public Sub FetchData()
        ' Each control is set in turn from the two parameter rows. An exception stops at the
        ' failing step, and the catch at the end only logs it.
        Try
            ' A new business object is created on each call, so no retrieved table is kept between
            ' requests.
            Dim bllparam As New Cylaza.Mediware.CAS.Domain.ParameterSettingsBLL
            ' Each of these new tables is replaced at once by the result of its retrieve call
            ' below, so the empty instances are only starting values.
            Dim dtDetail As New DataTable
            Dim dtProcessCategory As New DataTable
            Dim dtAutovisitype As New DataTable
            Dim dtOutlet As New DataTable
            Dim dtScheme As New DataTable
            Dim dtSalutation As New DataTable
            Dim dtHospital As New DataTable

            'Function for the Data
            dtDetail = bllparam.RetrieveparamData(Session("HoCode").ToString)
            ' Unlike the detail and hospital calls, the lookup calls take no hospital code. The
            ' same option lists therefore appear for every value of Session("HoCode").
            dtProcessCategory = bllparam.RetrieveProcategory()
            dtAutovisitype = bllparam.RetrieveAutovisitype()
            dtOutlet = bllparam.RetrieveOutlet()
            dtScheme = bllparam.RetrieveScheme()
            dtSalutation = bllparam.RetrieveSalutation()
            'Function for the hospital details..master table for the silderdrop
            dtHospital = bllparam.RetrieveHospital(Session("HoCode").ToString)
            'Assigning values to the controls
            BillSldrop.Value = dtDetail.Rows(0)("IPC_BILLSEP").ToString()
            ' Only row 0 of the detail table is read, and any further rows are ignored. ToString
            ' on a DBNull gives an empty string, so a null number shows as an empty box.
            CashTxt.Value = dtDetail.Rows(0)("IPN_CASH").ToString()
            CreditTxt.Value = dtDetail.Rows(0)("IPN_CREDIT").ToString()
            ComplmntyTxt.Value = dtDetail.Rows(0)("IPN_COMPLI").ToString()
            RecieptNoTxt.Value = dtDetail.Rows(0)("IPN_RECP").ToString()
            AdvanceTxt.Value = dtDetail.Rows(0)("IPN_ARNO").ToString()
            PettycashTxt.Value = dtDetail.Rows(0)("IPN_PETTYNO").ToString()
            ' KeepIPDrop is not data-bound in this method, so the stored code can only match
            ' options the list already has.
            KeepIPDrop.Value = dtDetail.Rows(0)("IPC_IPRECORD").ToString()
            IdleTimeTxt.Value = dtDetail.Rows(0)("IPN_IDLETIME").ToString()
            ' Only "Y" checks the box; "N", an empty string and a null all leave it unchecked. The
            ' same rule applies to every flag below.
            If dtDetail.Rows(0)("IPC_CASHTYPE").ToString() = "Y" Then
                CashChk.Checked = True
            Else
                CashChk.Checked = False
            End If
            ' If CreditTxt above held a null, it shows empty. This flag test is independent of it
            ' and reads its own column.
            If dtDetail.Rows(0)("IPC_CREDITTYPE").ToString() = "Y" Then
                CreditChk.Checked = True
            Else
                CreditChk.Checked = False
            End If
            If dtDetail.Rows(0)("IPC_COMPLITYPE").ToString() = "Y" Then
                ComplimentaryChk.Checked = True
            Else
                ComplimentaryChk.Checked = False
            End If

            ' Each list is bound first and a blank option is appended after it, so a stored empty
            ' code still has an option to match. The stored codes are assigned further down, only
            ' after the options exist.
            DoctorVisitDrop.DataSource = dtProcessCategory
            ' DataColumn.ToString returns the column's name, so this line just supplies "PCC_DESC"
            ' as the text field. If the column is absent, Columns returns Nothing and ToString
            ' throws, which ends the fill here.
            DoctorVisitDrop.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            DoctorVisitDrop.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            ' DataBind creates one option per row of the process-category table. The same table
            ' feeds many lists below, and each list gets its own option items.
            DoctorVisitDrop.DataBind()
            ' Items.Add with a string creates an option whose text and value are both "". It goes
            ' after the bound rows, so the blank is the last entry, not the first.
            DoctorVisitDrop.Items.Add("")
            ' This list is bound to the visit-type table, while DoctorVisitDrop above uses process
            ' categories.
            AutoVisitTypeDrop.DataSource = dtAutovisitype
            AutoVisitTypeDrop.DataTextField = dtAutovisitype.Columns("VSC_DESC").ToString()
            AutoVisitTypeDrop.DataValueField = dtAutovisitype.Columns("VS_CODE").ToString()
            AutoVisitTypeDrop.DataBind()
            AutoVisitTypeDrop.Items.Add("")


            ' Nursing care, surgery medicine, theatre, operation, anaesthesia and medicine lists
            ' all show the same process-category options. Only the stored code loaded into each
            ' one differs.
            NursingCareDrop.DataSource = dtProcessCategory
            NursingCareDrop.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            NursingCareDrop.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            NursingCareDrop.DataBind()
            NursingCareDrop.Items.Add("")
            SurgMedicineDrop.DataSource = dtProcessCategory
            SurgMedicineDrop.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            SurgMedicineDrop.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            SurgMedicineDrop.DataBind()
            SurgMedicineDrop.Items.Add("")
            TheatreChargesDrop.DataSource = dtProcessCategory
            TheatreChargesDrop.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            TheatreChargesDrop.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            TheatreChargesDrop.DataBind()
            TheatreChargesDrop.Items.Add("")
            OperchargesDrop.DataSource = dtProcessCategory
            OperchargesDrop.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            OperchargesDrop.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            OperchargesDrop.DataBind()
            OperchargesDrop.Items.Add("")
            AnaesSrop.DataSource = dtProcessCategory
            AnaesSrop.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            AnaesSrop.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            AnaesSrop.DataBind()
            AnaesSrop.Items.Add("")
            MedicineDrop.DataSource = dtProcessCategory
            MedicineDrop.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            MedicineDrop.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            MedicineDrop.DataBind()
            MedicineDrop.Items.Add("")
            ' These assignments must stay after the bindings above, or the stored codes would have
            ' no options to select.
            DoctorVisitDrop.Value = dtDetail.Rows(0)("IPC_VSCODE").ToString()
            ' The load crosses tables. DoctorVisitDrop, with process-category options, takes
            ' IPC_VSCODE, and AutoVisitTypeDrop, with visit-type options, takes IPC_DOC_VS_CODE.
            ' The save handler writes each list back to the same field, so the pairing holds
            ' across a round trip.
            AutoVisitTypeDrop.Value = dtDetail.Rows(0)("IPC_DOC_VS_CODE").ToString()
            NursingCareDrop.Value = dtDetail.Rows(0)("IPC_NUCODE").ToString()
            SurgMedicineDrop.Value = dtDetail.Rows(0)("IPC_MEDCCODE").ToString()
            TheatreChargesDrop.Value = dtDetail.Rows(0)("IPC_THER").ToString()
            OperchargesDrop.Value = dtDetail.Rows(0)("IPC_OPER").ToString()
            AnaesSrop.Value = dtDetail.Rows(0)("IPC_ANEST").ToString()
            MedicineDrop.Value = dtDetail.Rows(0)("IPC_MEDICINE").ToString()
            ' This is one of several checkbox loads placed between list assignments. Its position
            ' does not matter, because checkboxes have no options to wait for.
            If dtDetail.Rows(0)("IPC_ANSHOUR").ToString() = "Y" Then
                HourlyChk.Checked = True
            Else
                HourlyChk.Checked = False
            End If
            ' DataRow lookup by column name falls back to a case-insensitive match. The lower-case
            ' names used here and below therefore resolve to the stored columns when no exact-case
            ' column exists.
            If dtDetail.Rows(0)("ipc_docvisit_fee_in_bill").ToString() = "Y" Then
                AutocalChk.Checked = True
            Else
                AutocalChk.Checked = False
            End If

            ' The outlet list follows the same bind-then-blank pattern. Its stored code is
            ' assigned straight after, because nothing else depends on it.
            OutletDrop.DataSource = dtOutlet
            OutletDrop.DataTextField = dtOutlet.Columns("OUC_DESC").ToString()
            OutletDrop.DataValueField = dtOutlet.Columns("OU_CODE").ToString()
            OutletDrop.DataBind()
            OutletDrop.Items.Add("")
            OutletDrop.Value = dtDetail.Rows(0)("OU_CODE").ToString()
            ' SurgeryTypeDrop is not bound in this method. Select3 further down loads the same
            ' column, and on save Select3's value replaces this one.
            SurgeryTypeDrop.Value = dtDetail.Rows(0)("IPC_SURGERY").ToString()

            ' SurgReqDrop shows ipc_asst_reqd. On save, TheatreDetails6 writes the same field
            ' later and decides the stored value.
            SurgReqDrop.Value = dtDetail.Rows(0)("ipc_asst_reqd").ToString()
            GenderroomAlctnDrop.Value = dtDetail.Rows(0)("IPC_GENDERWISEROOMALLOCATION").ToString()
            AdvDescTxt.Value = dtDetail.Rows(0)("IPC_ADVDESC").ToString()
            ' These two limits feed the check at the top of the save handler. A null in either
            ' column shows as an empty box, which that check reads as 0.
            txtAlertLimt.Value = dtDetail.Rows(0)("IPN_CASHALERTLIMIT").ToString()
            txtBlockLimit.Value = dtDetail.Rows(0)("IPN_CASHBLOCKLIMIT").ToString()
            ' Grace days is shown as stored text. On save an empty box is sent as "0".
            GraceDaysTxt.Value = dtDetail.Rows(0)("IPN_DAYS").ToString()
            ' An empty expiry setting is shown as "N".
            If dtHospital.Rows(0)("hoc_creditcardexpdt").ToString() = "" Then
                ' On save an empty choice in this list is sent as "0". A stored "0" is therefore
                ' assigned here as it stands, while only a truly empty stored value becomes "N".
                CreditCardExpDateDrop.Value = "N"
            Else
                ' This setting is read from the hospital table, not from the parameter detail row.
                CreditCardExpDateDrop.Value = dtHospital.Rows(0)("hoc_creditcardexpdt").ToString()
            End If
            If dtDetail.Rows(0)("ipc_deathdetls_discentry").ToString() = "Y" Then
                DeathEntryWhileDischargeChk.Checked = True
            Else
                DeathEntryWhileDischargeChk.Checked = False
            End If
            ' The shareholder and staff lists both show the scheme table, and each receives its
            ' own copy of the options.
            ShareHoldersDrop.DataSource = dtScheme
            ShareHoldersDrop.DataTextField = dtScheme.Columns("SCC_DESC").ToString
            ShareHoldersDrop.DataValueField = dtScheme.Columns("SC_CODE").ToString()
            ShareHoldersDrop.DataBind()
            ShareHoldersDrop.Items.Add("")
            StaffDrop.DataSource = dtScheme
            StaffDrop.DataTextField = dtScheme.Columns("SCC_DESC").ToString
            StaffDrop.DataValueField = dtScheme.Columns("SC_CODE").ToString()
            StaffDrop.DataBind()
            StaffDrop.Items.Add("")
            ' Both scheme values are set only after both lists are bound and have their blank
            ' entry.
            ShareHoldersDrop.Value = dtDetail.Rows(0)("SHARESC_CODE").ToString()
            StaffDrop.Value = dtDetail.Rows(0)("IPC_STAFFSCHEME").ToString()


            ' This list shows SAC_ALIAS as its text, so the option label is the alias and the
            ' option value is SA_CODE.
            SalutationForNewBornDrop.DataSource = dtSalutation
            SalutationForNewBornDrop.DataTextField = dtSalutation.Columns("SAC_ALIAS").ToString()
            SalutationForNewBornDrop.DataValueField = dtSalutation.Columns("SA_CODE").ToString()
            SalutationForNewBornDrop.DataBind()
            SalutationForNewBornDrop.Items.Add("")
            ' On save this value is passed to the DTO without the quote removal used for most
            ' other lists.
            SalutationForNewBornDrop.Value = dtDetail.Rows(0)("ipc_newborn_sacode").ToString()

            ' idproofreqdrop is not bound here, so its stored value can only match options it
            ' already has.
            idproofreqdrop.Value = dtDetail.Rows(0)("IPC_IDPROOFREQ").ToString()
            ' The half-day and full-day minimum hours are shown as stored text. On save an empty
            ' box is sent as "0".
            MinHalfHourTxt.Value = dtDetail.Rows(0)("ipn_minhrforhalfdayrent").ToString()
            MinFullHourTxt.Value = dtDetail.Rows(0)("ipn_minhrforfulldayrent").ToString()

            ' Slab tax is loaded here among the room-rent settings. On save its flag is written
            ' near the end, after the allocation flags.
            If dtDetail.Rows(0)("ipc_taxwithslab").ToString() = "Y" Then
                chkSlabTax.Checked = True
            Else
                chkSlabTax.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_halfdayroomrent").ToString() = "Y" Then
                HalfDayChk.Checked = True
            Else
                HalfDayChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_pharmacy").ToString() = "Y" Then
                PhrmcyChk.Checked = True
            Else
                PhrmcyChk.Checked = False
            End If
            ' Each flag here maps one column to one checkbox, and the save handler writes the same
            ' field back as "Y" or "N".
            If dtDetail.Rows(0)("ipc_allhead").ToString() = "Y" Then
                IncludeserviceChk.Checked = True
            Else
                IncludeserviceChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_telephone").ToString() = "Y" Then
                TelephoneChk.Checked = True
            Else
                TelephoneChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_fixhead").ToString() = "Y" Then
                FixedHeadChk.Checked = True
            Else
                FixedHeadChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_canteen").ToString() = "Y" Then
                CanteenChk.Checked = True
            Else
                CanteenChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_pastry").ToString() = "Y" Then
                PastryChk.Checked = True
            Else
                PastryChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_bill").ToString() = "Y" Then
                BillingChk.Checked = True
            Else
                BillingChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_housekeeping").ToString() = "Y" Then
                HousekeepingChk.Checked = True
            Else
                HousekeepingChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_svrtaxformedicine").ToString() = "Y" Then
                ServiceTaxChk.Checked = True
            Else
                ServiceTaxChk.Checked = False
            End If

            ' The flags from here to the concession flag follow the same one-column, one-checkbox
            ' rule. Only "Y" checks the box.
            If dtDetail.Rows(0)("ipc_ipno").ToString() = "Y" Then
                IndivitualIPReqChk.Checked = True
            Else
                IndivitualIPReqChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_modidate").ToString() = "Y" Then
                ChangeAdmsnDateChk.Checked = True
            Else
                ChangeAdmsnDateChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_bed").ToString() = "Y" Then
                MultiplPatBedChk.Checked = True
            Else
                MultiplPatBedChk.Checked = False
            End If
            If dtDetail.Rows(0)("srv_dateedit").ToString() = "Y" Then
                ChangeServcDateChk.Checked = True
            Else
                ChangeServcDateChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_codentry").ToString() = "Y" Then
                SevcCHrgntryChk.Checked = True
            Else
                SevcCHrgntryChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipscheme_procedurename").ToString() = "Y" Then
                ProcdreNameChk.Checked = True
            Else
                ProcdreNameChk.Checked = False
            End If

            ' Gate pass is read from a column with no prefix, and the DTO field is GATEPASS.
            If dtDetail.Rows(0)("gatepass").ToString() = "Y" Then
                GatePassChk.Checked = True
            Else
                GatePassChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_modifyrate_visit").ToString() = "Y" Then
                ChangeVisitChk.Checked = True
            Else
                ChangeVisitChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_ipmedret_aft_discharge").ToString() = "Y" Then
                MedicineReturnsChk.Checked = True
            Else
                MedicineReturnsChk.Checked = False
            End If
            ' Pass required is read from ip_passreq, which has a different prefix from its
            ' neighbours. On save it maps to IP_PASSREQ.
            If dtDetail.Rows(0)("ip_passreq").ToString() = "Y" Then
                PassReqChk.Checked = True
            Else
                PassReqChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_docbill").ToString() = "Y" Then
                DoctorBillingChk.Checked = True
            Else
                DoctorBillingChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_partreceipt").ToString() = "Y" Then
                BillPartiallyChk.Checked = True
            Else
                BillPartiallyChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_modifyrate_service").ToString() = "Y" Then
                ChangeProcedureChk.Checked = True
            Else
                ChangeProcedureChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_nextdayrent_inapprox").ToString() = "Y" Then
                NextDayChk.Checked = True
            Else
                NextDayChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_currencyconversion").ToString() = "Y" Then
                CurConvChk.Checked = True
            Else
                CurConvChk.Checked = False
            End If
            If dtDetail.Rows(0)("ipc_acceptdiscountcategory").ToString() = "Y" Then
                ConcessionChk.Checked = True
            Else
                ConcessionChk.Checked = False
            End If

            ' On save this number goes through Val, so "00125" is stored as 125 and leading zeros
            ' are lost. "12A" is stored as 12.
            LastIndivtlIPNOTxt.Value = dtDetail.Rows(0)("IPD_LASTIPNUMBER").ToString()
            ' Paise rounding is shown as stored text. On save an empty box is sent as "0".
            PaiseTxt.Value = dtDetail.Rows(0)("ipc_round").ToString()

            ' The three rounding lists are not bound here. On save an empty choice in either
            ' decimal list is sent as "0", while RoundingDrop is sent as it stands.
            PatientPayableRoundDrop.Value = dtDetail.Rows(0)("ipn_netdecround").ToString()
            CreditRoundDrop.Value = dtDetail.Rows(0)("IPN_CRDECROUND").ToString()
            RoundingDrop.Value = dtDetail.Rows(0)("ipc_rndtype").ToString()
            ' This value is saved back through the DTO field doc_visitduradmission.
            VisitDurAdmission.Value = dtDetail.Rows(0)("IPC_CHECKVISIT_ADMISSION").ToString()

            ' Head1 to Head3 show the process-category options. They take the pharmacy, telephone
            ' and canteen head codes below.
            Head1Drop.DataSource = dtProcessCategory
            Head1Drop.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            Head1Drop.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            Head1Drop.DataBind()
            Head1Drop.Items.Add("")
            Head2Drop.DataSource = dtProcessCategory
            Head2Drop.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            Head2Drop.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            Head2Drop.DataBind()
            Head2Drop.Items.Add("")
            Head3Drop.DataSource = dtProcessCategory
            Head3Drop.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            Head3Drop.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            Head3Drop.DataBind()
            Head3Drop.Items.Add("")

            ' Head2Drop and TelephonePopDrop both load IPC_TLCODE. On save the telephone list is
            ' assigned later and wins.
            Head1Drop.Value = dtDetail.Rows(0)("IPC_PHCODE").ToString()
            Head2Drop.Value = dtDetail.Rows(0)("IPC_TLCODE").ToString()
            Head3Drop.Value = dtDetail.Rows(0)("IPC_CANTEENCODE").ToString()
            ' txtBackdays is passed to the DTO without quote removal, and an empty box becomes the
            ' number 0.
            txtBackdays.Value = dtDetail.Rows(0)("Ipn_Backdays").ToString()

            ' The theatre detail lists are bound one by one to the same process-category table,
            ' each followed by a blank option.
            TheatreDetails1.DataSource = dtProcessCategory
            TheatreDetails1.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            TheatreDetails1.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            TheatreDetails1.DataBind()
            TheatreDetails1.Items.Add("")
            TheatreDetails2.DataSource = dtProcessCategory
            TheatreDetails2.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            TheatreDetails2.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            TheatreDetails2.DataBind()
            TheatreDetails2.Items.Add("")
            TheatreDetails3.DataSource = dtProcessCategory
            TheatreDetails3.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            TheatreDetails3.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            TheatreDetails3.DataBind()
            TheatreDetails3.Items.Add("")
            TheatreDetails4.DataSource = dtProcessCategory
            TheatreDetails4.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            TheatreDetails4.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            TheatreDetails4.DataBind()
            TheatreDetails4.Items.Add("")
            TheatreDetails5.DataSource = dtProcessCategory
            TheatreDetails5.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            TheatreDetails5.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            TheatreDetails5.DataBind()
            TheatreDetails5.Items.Add("")
            TheatreDetails7.DataSource = dtProcessCategory
            TheatreDetails7.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            TheatreDetails7.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            TheatreDetails7.DataBind()
            TheatreDetails7.Items.Add("")
            TheatreDetails8.DataSource = dtProcessCategory
            TheatreDetails8.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            TheatreDetails8.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            TheatreDetails8.DataBind()
            TheatreDetails8.Items.Add("")
            TheatreDetails9.DataSource = dtProcessCategory
            TheatreDetails9.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            TheatreDetails9.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            TheatreDetails9.DataBind()
            TheatreDetails9.Items.Add("")
            TheatreDetails11.DataSource = dtProcessCategory
            TheatreDetails11.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            TheatreDetails11.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            TheatreDetails11.DataBind()
            TheatreDetails11.Items.Add("")
            ' TheatreDetails1 to 3 load the same columns as TheatreChargesDrop, OperchargesDrop
            ' and AnaesSrop. On save the TheatreDetails values are assigned later, so they are the
            ' ones stored.
            TheatreDetails1.Value = dtDetail.Rows(0)("IPC_THER").ToString()
            ' TheatreDetails2 and 3 load the operation and anaesthesia codes, mirroring
            ' OperchargesDrop and AnaesSrop.
            TheatreDetails2.Value = dtDetail.Rows(0)("IPC_OPER").ToString()
            TheatreDetails3.Value = dtDetail.Rows(0)("IPC_ANEST").ToString()
            ' TheatreDetails4 and 5 load the chief and guest codes, which no other list on the
            ' page shows.
            TheatreDetails4.Value = dtDetail.Rows(0)("IPC_CHIEF").ToString()
            TheatreDetails5.Value = dtDetail.Rows(0)("IPC_GUEST").ToString()
            ' Unlike its neighbours, TheatreDetails6 is not data-bound here. It shares
            ' ipc_asst_reqd with SurgReqDrop.
            TheatreDetails6.Value = dtDetail.Rows(0)("ipc_asst_reqd").ToString()
            ' The first, second and third assistant codes load into TheatreDetails7 to 9, and the
            ' second anaesthesia code into TheatreDetails11.
            TheatreDetails7.Value = dtDetail.Rows(0)("IPC_1STASST").ToString()
            TheatreDetails8.Value = dtDetail.Rows(0)("IPC_2NDASST").ToString()
            TheatreDetails9.Value = dtDetail.Rows(0)("IPC_3RDASST").ToString()
            TheatreDetails11.Value = dtDetail.Rows(0)("IPC_ANEST2").ToString()

            ' Select1 and Select2 are not bound in this method, so the final anaesthesia and
            ' operation values must match options already in those lists.
            Select1.Value = dtDetail.Rows(0)("IPC_ANAES_FINAL").ToString()
            Select2.Value = dtDetail.Rows(0)("IPC_OPER_FINAL").ToString()
            ' This is the same column that SurgeryTypeDrop loads.
            Select3.Value = dtDetail.Rows(0)("ipc_surgery").ToString()

            TelephonePopDrop.DataSource = dtProcessCategory
            TelephonePopDrop.DataTextField = dtProcessCategory.Columns("PCC_DESC").ToString()
            TelephonePopDrop.DataValueField = dtProcessCategory.Columns("PC_CODE").ToString()
            TelephonePopDrop.DataBind()
            TelephonePopDrop.Items.Add("")
            ' This is the same column that Head2Drop loads.
            TelephonePopDrop.Value = dtDetail.Rows(0)("IPC_TLCODE").ToString()
            ' The checkout path shown in the telephone popup text box is saved back unchanged,
            ' apart from quote removal.
            TelephonePopTxt.Value = dtDetail.Rows(0)("IPC_CHECKOUTPATH").ToString()
            ' This is the same column that TelephoneChk loads.
            If dtDetail.Rows(0)("IPC_TELEPHONE").ToString() = "Y" Then
                TelephonePopChk1.Checked = True
            Else
                TelephonePopChk1.Checked = False
            End If
            ' TelephonePopChk2 has its own column, while TelephonePopChk1 shares its column with
            ' TelephoneChk.
            If dtDetail.Rows(0)("ipc_teleenable").ToString() = "Y" Then
                TelephonePopChk2.Checked = True
            Else
                TelephonePopChk2.Checked = False
            End If
            ' The settlement popup and default advance selection flags follow the same "Y" rule
            ' and are saved from these two checkboxes.
            If dtDetail.Rows(0)("IPC_ALLOCSETTLEMENTPOPUP").ToString() = "Y" Then
                chkSettlementpopup.Checked = True
            Else
                chkSettlementpopup.Checked = False
            End If
            If dtDetail.Rows(0)("IPC_ALLOC_DEFADVSEL").ToString() = "Y" Then
                chkAdvanceSelct.Checked = True
            Else
                chkAdvanceSelct.Checked = False
            End If

            ' This is the first read of the hospital table in this block. If that table is empty,
            ' Rows(0) throws, and only the hospital fields from here on stay unfilled.
            ServiceTaxTxt1.Value = dtHospital.Rows(0)("hoc_serviceregno").ToString()
            ' A null percentage leaves its box empty.
            ServiceTaxTxt2.Value = If(IsDBNull(dtHospital.Rows(0)("HOD_SERVICETAXPER")), "", Convert.ToDecimal(dtHospital.Rows(0)("HOD_SERVICETAXPER")).ToString())
            ' Convert.ToDecimal(...).ToString() formats with the current culture, so the decimal
            ' separator in the box follows the server's culture setting.
            ServiceTaxTxt3.Value = If(IsDBNull(dtHospital.Rows(0)("HOD_EDCESSAXPER")), "", Convert.ToDecimal(dtHospital.Rows(0)("HOD_EDCESSAXPER")).ToString())
            ServiceTaxTxt4.Value = If(IsDBNull(dtHospital.Rows(0)("HOD_SHEDCESSAXPER")), "", Convert.ToDecimal(dtHospital.Rows(0)("HOD_SHEDCESSAXPER")).ToString())
            'Decrement will be selected from the dtail is fetched by decrement value
            ServiceTaxDrop1.Value = dtHospital.Rows(0)("hon_servicetaxdecrnd").ToString()
            ' The three decimal-rounding lists are set straight from hospital columns. On save
            ' each empty choice is sent as "0".
            ServiceTaxDrop2.Value = dtHospital.Rows(0)("hon_edcesstaxdecrnd").ToString()
            ServiceTaxDrop3.Value = dtHospital.Rows(0)("hon_shedcesstaxdecrnd").ToString()
            ''-----re ip Approval----------
            SelectReIpApproval.Value = dtDetail.Rows(0)("IPC_REIPAPPROVAL").ToString()
            ' Re-IP hours end the fill. On save an empty box becomes the number 0 and other text
            ' passes through as typed.
            txtAdmissionHour.Value = dtDetail.Rows(0)("IPN_REIPHOURS").ToString()
        Catch ex As Exception
            Dim appSettingsObj As New Cylaza.Mediware.CAS.SqlDataLayer.AppSettings
            appSettingsObj.SaveTextToFile("ParameterSettings.aspx.vb; Method Name : " & GetCurrentMethod.Name & ", Exception Name: " & ex.Message & " Exception Source : " & ex.Source, Nothing, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Copies the form into a ParameterSettingsDto, saves it and then reloads the form. There is no
    ''' Try block here, so an error from the session read or from SaveData reaches the page instead
    ''' of the log file.
    ''' </summary>
    Protected Sub updateBtnhidden_Click(sender As Object, e As EventArgs) Handles updateBtnhidden.Click
        ' A new DTO is filled on each click. Any field the handler does not assign keeps the DTO's
        ' default.
        Dim objdto As New ParameterSettingsDto
        Dim bllparam As New Cylaza.Mediware.CAS.Domain.ParameterSettingsBLL
        ' flag holds the Boolean that SaveData returns and picks which message is shown.
        Dim flag As Boolean = False

        ' The save is refused only when the block limit is strictly below the alert limit, so
        ' equal values pass. Val reads only the leading number: an empty box counts as 0 and
        ' "1,000" counts as 1. Example: alert 5000 with block 3000 is refused, alert 5000 with
        ' block 5000 is saved, and alert 100 with an empty block is refused.
        If Val(txtBlockLimit.Value) < Val(txtAlertLimt.Value) Then
            ' No DTO field has been set when this runs, and the handler returns right after. The
            ' warning is the only outcome of a refused save.
            _genfunc.RunScript(Me, "ShowError('Warning','Alert limit must be less than block limit');", True)
            ' Focus moves to the alert-limit box, since that is the value the message names.
            txtAlertLimt.Focus()
            ' Leaving before FetchData keeps the values the user typed on screen.
            Exit Sub
        End If
        ' The hospital code comes from the session, the same key FetchData reads.
        objdto.MH_CODE = Session("HoCode").ToString()
        ' Single quotes are removed from most text and list values before they go into the DTO.
        ' SalutationForNewBornDrop, SelectReIpApproval, txtAdmissionHour and txtBackdays are
        ' passed on without that step.
        objdto.IPC_BILLSEP = BillSldrop.Value.Replace("'", "") 'dropdown
        ' IIf returns Object, so Replace is resolved at run time. An empty box becomes "0" before
        ' quote removal; for example "" gives "0" and "1'5" gives "15".
        objdto.IPN_CASH = IIf(CashTxt.Value = "", "0", CashTxt.Value).Replace("'", "") ''textbox
        objdto.IPN_CREDIT = IIf(CreditTxt.Value = "", "0", CreditTxt.Value).Replace("'", "") ''textbox
        objdto.IPN_COMPLI = IIf(ComplmntyTxt.Value = "", "0", ComplmntyTxt.Value).Replace("'", "") ''textbox
        objdto.IPN_RECP = IIf(RecieptNoTxt.Value = "", "0", RecieptNoTxt.Value).Replace("'", "") ''textbox
        objdto.IPN_ARNO = IIf(AdvanceTxt.Value = "", "0", AdvanceTxt.Value).Replace("'", "") ''textbox
        objdto.IPN_PETTYNO = IIf(PettycashTxt.Value = "", "0", PettycashTxt.Value).Replace("'", "") ''textbox
        ' A dropdown's posted value is used as it is, and the blank option gives "".
        objdto.IPC_IPRECORD = KeepIPDrop.Value.Replace("'", "") ''dropdown
        objdto.IPN_IDLETIME = IIf(IdleTimeTxt.Value = "", "0", IdleTimeTxt.Value).Replace("'", "") ''textbox

        ' The blank option appended in FetchData lets any of these lists send "" to the DTO, and
        ' "" is not turned into "0" here.
        objdto.IPC_VSCODE = DoctorVisitDrop.Value.Replace("'", "") ''dropdown
        objdto.IPC_DOC_VS_CODE = AutoVisitTypeDrop.Value.Replace("'", "") ''dropdown
        objdto.IPC_NUCODE = NursingCareDrop.Value.Replace("'", "") ''dropdown
        objdto.IPC_MEDCCODE = SurgMedicineDrop.Value.Replace("'", "") ''dropdown
        objdto.IPC_THER = TheatreChargesDrop.Value.Replace("'", "") ''dropdown
        objdto.IPC_OPER = OperchargesDrop.Value.Replace("'", "") ''dropdown
        objdto.IPC_ANEST = AnaesSrop.Value.Replace("'", "") ''dropdown
        objdto.IPC_MEDICINE = MedicineDrop.Value.Replace("'", "") ''dropdown

        ' The outlet code, surgery type, assistant and room-allocation choices follow, each with
        ' quote removal and no empty-to-zero step.
        objdto.OU_CODE = OutletDrop.Value.Replace("'", "") ''dropdown
        objdto.IPC_SURGERY = SurgeryTypeDrop.Value.Replace("'", "") ''dropdown
        objdto.IPC_ASST_REQD = SurgReqDrop.Value.Replace("'", "") ''dropdown
        objdto.IPC_GENDERWISEROOMALLOCATION = GenderroomAlctnDrop.Value.Replace("'", "") ''dropdown
        ' The advance description is free text, so an apostrophe typed in it is dropped from the
        ' saved value.
        objdto.IPC_ADVDESC = AdvDescTxt.Value.Replace("'", "") ''textbox
        ' These two limits go through Val, so "12abc" is saved as 12. The other number boxes pass
        ' their text on instead.
        objdto.IPC_AlertLimt = IIf(txtAlertLimt.Value = "", 0, Val(txtAlertLimt.Value))
        objdto.IPC_BlockLimt = IIf(txtBlockLimit.Value = "", 0, Val(txtBlockLimit.Value))

        ' Grace days is sent as text. Only an exactly empty box becomes "0", and a box holding a
        ' space is sent as " ".
        objdto.IPN_DAYS = IIf(GraceDaysTxt.Value = "", "0", GraceDaysTxt.Value).Replace("'", "") ''textbox

        objdto.SHARESC_CODE = ShareHoldersDrop.Value.Replace("'", "") ''dropdown
        objdto.IPC_STAFFSCHEME = StaffDrop.Value.Replace("'", "") ''dropdown
        objdto.IPC_NEWBORN_SACODE = SalutationForNewBornDrop.Value ''dropdown
        ' Both rent-hour minimums are sent as text with the same empty-to-"0" rule.
        objdto.IPN_MINHRFORHALFDAYRENT = IIf(MinHalfHourTxt.Value = "", "0", MinHalfHourTxt.Value).Replace("'", "") ''textbox
        objdto.IPN_MINHRFORFULLDAYRENT = IIf(MinFullHourTxt.Value = "", "0", MinFullHourTxt.Value).Replace("'", "") ''textbox
        ' Val gives 0 for an empty box and stops at the first non-numeric character.
        objdto.IPD_LASTIPNUMBER = Val(LastIndivtlIPNOTxt.Value) ''textbox
        ' Paise rounding follows the same empty-to-"0" rule as the other number boxes.
        objdto.IPC_ROUND = IIf(PaiseTxt.Value = "", "0", PaiseTxt.Value).Replace("'", "") ''textbox

        ' Unlike most lists, the two decimal-rounding lists turn an empty choice into "0".
        objdto.IPN_NETDECROUND = IIf(PatientPayableRoundDrop.Value = "", "0", PatientPayableRoundDrop.Value).Replace("'", "") ''dropdown
        objdto.IPN_CRDECROUND = IIf(CreditRoundDrop.Value = "", "0", CreditRoundDrop.Value).Replace("'", "") ''dropdown
        ' The rounding type and the visit-during-admission choice are sent with quote removal
        ' only.
        objdto.IPC_RNDTYPE = RoundingDrop.Value.Replace("'", "") ''dropdown
        objdto.doc_visitduradmission = VisitDurAdmission.Value.Replace("'", "") ''dropdown

        ' The three head codes go to the pharmacy, telephone and canteen fields. The telephone
        ' field is replaced further down.
        objdto.IPC_PHCODE = Head1Drop.Value.Replace("'", "")
        objdto.IPC_TLCODE = Head2Drop.Value.Replace("'", "")
        objdto.IPC_CANTEENCODE = Head3Drop.Value.Replace("'", "")

        ' These overwrite IPC_THER, IPC_OPER and IPC_ANEST, which were set above from
        ' TheatreChargesDrop, OperchargesDrop and AnaesSrop. The saved value for those three
        ' fields therefore always comes from TheatreDetails1 to 3.
        objdto.IPC_THER = TheatreDetails1.Value.Replace("'", "") ''dropdown
        ' TheatreDetails2 and 3 complete the overwrite of the operation and anaesthesia fields.
        objdto.IPC_OPER = TheatreDetails2.Value.Replace("'", "") ''dropdown
        objdto.IPC_ANEST = TheatreDetails3.Value.Replace("'", "") ''dropdown
        ' The chief and guest fields have no other source on this page.
        objdto.IPC_CHIEF = TheatreDetails4.Value.Replace("'", "") ''dropdown
        objdto.IPC_GUEST = TheatreDetails5.Value.Replace("'", "") ''dropdown
        ' This overwrites IPC_ASST_REQD set from SurgReqDrop, so TheatreDetails6 decides the saved
        ' value.
        objdto.IPC_ASST_REQD = TheatreDetails6.Value.Replace("'", "") ''dropdown
        ' Assistant and second anaesthesia codes come from TheatreDetails7 to 9 and 11, in the
        ' same pairing that FetchData uses.
        objdto.IPC_1STASST = TheatreDetails7.Value.Replace("'", "") ''dropdown
        objdto.IPC_2NDASST = TheatreDetails8.Value.Replace("'", "") ''dropdown
        objdto.IPC_3RDASST = TheatreDetails9.Value.Replace("'", "") ''dropdown
        objdto.IPC_ANEST2 = TheatreDetails11.Value.Replace("'", "") ''dropdown

        ' The final anaesthesia and operation choices come straight from Select1 and Select2.
        objdto.IPC_ANAES_FINAL = Select1.Value.Replace("'", "") ''dropdown
        objdto.IPC_OPER_FINAL = Select2.Value.Replace("'", "") ''dropdown
        ' This overwrites IPC_SURGERY set from SurgeryTypeDrop, so Select3 decides the saved
        ' value.
        objdto.IPC_SURGERY = Select3.Value.Replace("'", "") ''dropdown

        ' This overwrites IPC_TLCODE set from Head2Drop, so TelephonePopDrop decides the saved
        ' value.
        objdto.IPC_TLCODE = TelephonePopDrop.Value.Replace("'", "") ''dropdown
        ' The checkout path keeps every character except single quotes.
        objdto.IPC_CHECKOUTPATH = TelephonePopTxt.Value.Replace("'", "") ''textbox
        ' The ID-proof choice goes to the DTO field idproofreq.
        objdto.idproofreq = idproofreqdrop.Value.Replace("'", "") ''dropdown
        ' Every checkbox is stored as "Y" or "N", which are the values FetchData tests for.
        If CashChk.Checked = True Then
            ' Checked is a plain Boolean, so these branches give exactly two stored values per
            ' field.
            objdto.IPC_CASHTYPE = "Y"
        Else
            objdto.IPC_CASHTYPE = "N"
        End If
        If CreditChk.Checked = True Then
            objdto.IPC_CREDITTYPE = "Y"
        Else
            objdto.IPC_CREDITTYPE = "N"
        End If
        If ComplimentaryChk.Checked = True Then
            objdto.IPC_COMPLITYPE = "Y"
        Else
            objdto.IPC_COMPLITYPE = "N"
        End If
        If HourlyChk.Checked = True Then
            objdto.IPC_ANSHOUR = "Y"
        Else
            objdto.IPC_ANSHOUR = "N"
        End If
        ' This checkbox writes IPC_DOCVISIT_FEE_IN_BILL, the field FetchData reads as
        ' ipc_docvisit_fee_in_bill.
        If AutocalChk.Checked = True Then
            objdto.IPC_DOCVISIT_FEE_IN_BILL = "Y"
        Else
            objdto.IPC_DOCVISIT_FEE_IN_BILL = "N"
        End If
        If DeathEntryWhileDischargeChk.Checked = True Then
            objdto.IPC_DEATHDETLS_DISCENTRY = "Y"
        Else
            objdto.IPC_DEATHDETLS_DISCENTRY = "N"
        End If
        If HalfDayChk.Checked = True Then
            objdto.IPC_HALFDAYROOMRENT = "Y"
        Else
            objdto.IPC_HALFDAYROOMRENT = "N"
        End If
        If PhrmcyChk.Checked = True Then
            objdto.IPC_PHARMACY = "Y"
        Else
            objdto.IPC_PHARMACY = "N"
        End If
        If IncludeserviceChk.Checked = True Then
            objdto.IPC_ALLHEAD = "Y"
        Else
            objdto.IPC_ALLHEAD = "N"
        End If
        ' TelephoneChk writes IPC_TELEPHONE here, but a later assignment in this handler replaces
        ' it.
        If TelephoneChk.Checked = True Then
            objdto.IPC_TELEPHONE = "Y"
        Else
            objdto.IPC_TELEPHONE = "N"
        End If
        If FixedHeadChk.Checked = True Then
            objdto.IPC_FIXHEAD = "Y"
        Else
            objdto.IPC_FIXHEAD = "N"
        End If
        If CanteenChk.Checked = True Then
            objdto.IPC_CANTEEN = "Y"
        Else
            objdto.IPC_CANTEEN = "N"
        End If
        If PastryChk.Checked = True Then
            objdto.IPC_PASTRY = "Y"
        Else
            objdto.IPC_PASTRY = "N"
        End If
        If BillingChk.Checked = True Then
            objdto.IPC_BILL = "Y"
        Else
            objdto.IPC_BILL = "N"
        End If
        If HousekeepingChk.Checked = True Then
            objdto.IPC_HOUSEKEEPING = "Y"
        Else
            objdto.IPC_HOUSEKEEPING = "N"
        End If
        If ServiceTaxChk.Checked = True Then
            objdto.IPC_SVRTAXFORMEDICINE = "Y"
        Else
            objdto.IPC_SVRTAXFORMEDICINE = "N"
        End If
        ' The admission flags from here map back to the columns FetchData reads under the same
        ' names.
        If IndivitualIPReqChk.Checked = True Then
            objdto.IPC_IPNO = "Y"
        Else
            objdto.IPC_IPNO = "N"
        End If
        If ChangeAdmsnDateChk.Checked = True Then
            objdto.IPC_MODIDATE = "Y"
        Else
            objdto.IPC_MODIDATE = "N"
        End If
        If MultiplPatBedChk.Checked = True Then
            objdto.IPC_BED = "Y"
        Else
            objdto.IPC_BED = "N"
        End If
        If ChangeServcDateChk.Checked = True Then
            objdto.SRV_DATEEDIT = "Y"
        Else
            objdto.SRV_DATEEDIT = "N"
        End If
        If SevcCHrgntryChk.Checked = True Then
            objdto.IPC_CODENTRY = "Y"
        Else
            objdto.IPC_CODENTRY = "N"
        End If
        If ProcdreNameChk.Checked = True Then
            objdto.IPSCHEME_PROCEDURENAME = "Y"
        Else
            objdto.IPSCHEME_PROCEDURENAME = "N"
        End If
        If GatePassChk.Checked = True Then
            objdto.GATEPASS = "Y"
        Else
            objdto.GATEPASS = "N"
        End If

        ' Visit rate, medicine return, pass, doctor billing, partial receipt and procedure rate
        ' flags follow the same "Y"/"N" rule.
        If ChangeVisitChk.Checked = True Then
            objdto.IPC_MODIFYRATE_VISIT = "Y"
        Else
            objdto.IPC_MODIFYRATE_VISIT = "N"
        End If
        If MedicineReturnsChk.Checked = True Then
            objdto.IPC_IPMEDRET_AFT_DISCHARGE = "Y"
        Else
            objdto.IPC_IPMEDRET_AFT_DISCHARGE = "N"
        End If
        If PassReqChk.Checked = True Then
            objdto.IP_PASSREQ = "Y"
        Else
            objdto.IP_PASSREQ = "N"
        End If
        If DoctorBillingChk.Checked = True Then
            objdto.IPC_DOCBILL = "Y"
        Else
            objdto.IPC_DOCBILL = "N"
        End If
        If BillPartiallyChk.Checked = True Then
            objdto.IPC_PARTRECEIPT = "Y"
        Else
            objdto.IPC_PARTRECEIPT = "N"
        End If
        If ChangeProcedureChk.Checked = True Then
            objdto.IPC_MODIFYRATE_SERVICE = "Y"
        Else
            objdto.IPC_MODIFYRATE_SERVICE = "N"
        End If
        If NextDayChk.Checked = True Then
            objdto.IPC_NEXTDAYRENT_INAPPROX = "Y"
        Else
            objdto.IPC_NEXTDAYRENT_INAPPROX = "N"
        End If
        If CurConvChk.Checked = True Then
            objdto.IPC_CURRENCYCONVERSION = "Y"
        Else
            objdto.IPC_CURRENCYCONVERSION = "N"
        End If
        If ConcessionChk.Checked = True Then
            objdto.IPC_ACCEPTDISCOUNTCATEGORY = "Y"
        Else
            objdto.IPC_ACCEPTDISCOUNTCATEGORY = "N"
        End If
        ' This overwrites IPC_TELEPHONE set from TelephoneChk, so TelephonePopChk1 decides the
        ' saved flag.
        If TelephonePopChk1.Checked = True Then
            objdto.IPC_TELEPHONE = "Y"
        Else
            objdto.IPC_TELEPHONE = "N"
        End If
        ' TelephonePopChk2 writes the separate IPC_TELEENABLE field and overwrites nothing.
        If TelephonePopChk2.Checked = True Then
            objdto.IPC_TELEENABLE = "Y"
        Else
            objdto.IPC_TELEENABLE = "N"
        End If
        ''new changes
        If chkSettlementpopup.Checked = True Then
            ' The settlement popup and default advance flags are written as "Y" or "N" like the
            ' rest.
            objdto.IPC_ALLOCSETTLEMENTPOPUP = "Y"
        Else
            objdto.IPC_ALLOCSETTLEMENTPOPUP = "N"
        End If
        If chkAdvanceSelct.Checked = True Then
            objdto.IPC_ALLOC_DEFADVSEL = "Y"
        Else
            objdto.IPC_ALLOC_DEFADVSEL = "N"
        End If

        ' Slab tax is set on the DTO property Ipc_Taxwithslab, which matches the ipc_taxwithslab
        ' column that FetchData reads.
        If chkSlabTax.Checked = True Then
            objdto.Ipc_Taxwithslab = "Y"
        Else
            objdto.Ipc_Taxwithslab = "N"
        End If

        ' The service registration number is a hospital setting, sent with quote removal only.
        objdto.hoc_serviceregno = ServiceTaxTxt1.Value.Replace("'", "")


        ' A cleared percentage box is sent as "0" rather than empty, while FetchData shows a null
        ' percentage as an empty box.
        objdto.HOD_SERVICETAXPER = IIf(ServiceTaxTxt2.Value = "", "0", ServiceTaxTxt2.Value).Replace("'", "")
        objdto.HOD_EDCESSAXPER = IIf(ServiceTaxTxt3.Value = "", "0", ServiceTaxTxt3.Value).Replace("'", "")
        objdto.HOD_SHEDCESSAXPER = IIf(ServiceTaxTxt4.Value = "", "0", ServiceTaxTxt4.Value).Replace("'", "")

        'changes w.r.t 25-02-2014

        objdto.hoc_creditcardexpdt = IIf(CreditCardExpDateDrop.Value = "", "0", CreditCardExpDateDrop.Value).Replace("'", "")

        ' w.r.t 02/06/2014-------------------------
        objdto.hon_servicetaxdecrnd = IIf(ServiceTaxDrop1.Value = "", "0", ServiceTaxDrop1.Value).Replace("'", "")
        ' The education-cess and secondary-cess rounding choices use the same empty-to-"0" rule as
        ' the service-tax rounding above them.
        objdto.hon_edcesstaxdecrnd = IIf(ServiceTaxDrop2.Value = "", "0", ServiceTaxDrop2.Value).Replace("'", "")
        objdto.hon_shedcesstaxdecrnd = IIf(ServiceTaxDrop3.Value = "", "0", ServiceTaxDrop3.Value).Replace("'", "")

        'changes for re ip Approval w.r.t 13-05-2015
        objdto.IPC_REIPAPPROVAL = SelectReIpApproval.Value
        ' Non-empty text is passed on without parsing and without quote removal; the same holds
        ' for txtBackdays below.
        objdto.IPN_REIPHOURS = IIf(txtAdmissionHour.Value = "", 0, txtAdmissionHour.Value)

        ' The DTO gets the Integer 0 for an empty box and the typed String otherwise. Any
        ' conversion is left to the property's type.
        objdto.Ipn_Backdays = IIf(txtBackdays.Value = "", 0, txtBackdays.Value)


        ' The Boolean from SaveData is the only success signal this page checks.
        flag = bllparam.SaveData(objdto)
        ' Only a True result from SaveData shows the success message, and a False shows the
        ' failure warning.
        If flag = True Then
            ' Both messages are sent as script calls to ShowError, with the same two-argument form
            ' as the limit warning.
            _genfunc.RunScript(Me, "ShowError('Info', 'Data saved successfully');", True)
        Else
            ' FetchData still runs after this message, so the screen then shows what is stored,
            ' not what was typed.
            _genfunc.RunScript(Me, "ShowError('Warning', 'Saving Failed');", True)
        End If
        ' The reload runs whether or not the save succeeded. After a failure the form shows the
        ' stored values again and the user's entries are replaced.
        FetchData()
    End Sub
End Class
