Imports System.Configuration
Imports Cylaza.Mediware.CAS.Core
Imports Npgsql

Namespace Cylaza.Mediware.CAS.SqlDataLayer

    ''' <summary>
    ''' The SQL of the parameter settings page, run on the PostgreSQL database of the "CAS"
    ''' connection string in web.config.
    ''' </summary>
    Public Class ParameterSettingsDAL

        ''' <summary>
        ''' Each @name below takes the ParameterSettingsDto member of that name.
        ''' </summary>
        Private Const UpdateParameterSql As String = "UPDATE ip_parameter SET
            ipc_billsep = @IPC_BILLSEP, ipn_cash = @IPN_CASH, ipn_credit = @IPN_CREDIT,
            ipn_compli = @IPN_COMPLI, ipn_recp = @IPN_RECP, ipn_arno = @IPN_ARNO, ipn_pettyno = @IPN_PETTYNO,
            ipc_iprecord = @IPC_IPRECORD, ipn_idletime = @IPN_IDLETIME, ipc_vscode = @IPC_VSCODE,
            ipc_doc_vs_code = @IPC_DOC_VS_CODE, ipc_nucode = @IPC_NUCODE, ipc_medccode = @IPC_MEDCCODE,
            ipc_ther = @IPC_THER, ipc_oper = @IPC_OPER, ipc_anest = @IPC_ANEST, ipc_medicine = @IPC_MEDICINE,
            ou_code = @OU_CODE, ipc_surgery = @IPC_SURGERY, ipc_asst_reqd = @IPC_ASST_REQD,
            ipc_genderwiseroomallocation = @IPC_GENDERWISEROOMALLOCATION, ipc_advdesc = @IPC_ADVDESC,
            ipn_cashalertlimit = @IPC_AlertLimt, ipn_cashblocklimit = @IPC_BlockLimt, ipn_days = @IPN_DAYS,
            sharesc_code = @SHARESC_CODE, ipc_staffscheme = @IPC_STAFFSCHEME,
            ipc_newborn_sacode = @IPC_NEWBORN_SACODE, ipn_minhrforhalfdayrent = @IPN_MINHRFORHALFDAYRENT,
            ipn_minhrforfulldayrent = @IPN_MINHRFORFULLDAYRENT, ipd_lastipnumber = @IPD_LASTIPNUMBER,
            ipc_round = @IPC_ROUND, ipn_netdecround = @IPN_NETDECROUND, ipn_crdecround = @IPN_CRDECROUND,
            ipc_rndtype = @IPC_RNDTYPE, ipc_checkvisit_admission = @doc_visitduradmission,
            ipc_phcode = @IPC_PHCODE, ipc_tlcode = @IPC_TLCODE, ipc_canteencode = @IPC_CANTEENCODE,
            ipc_chief = @IPC_CHIEF, ipc_guest = @IPC_GUEST, ipc_1stasst = @IPC_1STASST,
            ipc_2ndasst = @IPC_2NDASST, ipc_3rdasst = @IPC_3RDASST, ipc_anest2 = @IPC_ANEST2,
            ipc_anaes_final = @IPC_ANAES_FINAL, ipc_oper_final = @IPC_OPER_FINAL,
            ipc_checkoutpath = @IPC_CHECKOUTPATH, ipc_idproofreq = @idproofreq, ipc_cashtype = @IPC_CASHTYPE,
            ipc_credittype = @IPC_CREDITTYPE, ipc_complitype = @IPC_COMPLITYPE, ipc_anshour = @IPC_ANSHOUR,
            ipc_docvisit_fee_in_bill = @IPC_DOCVISIT_FEE_IN_BILL,
            ipc_deathdetls_discentry = @IPC_DEATHDETLS_DISCENTRY, ipc_halfdayroomrent = @IPC_HALFDAYROOMRENT,
            ipc_pharmacy = @IPC_PHARMACY, ipc_allhead = @IPC_ALLHEAD, ipc_telephone = @IPC_TELEPHONE,
            ipc_fixhead = @IPC_FIXHEAD, ipc_canteen = @IPC_CANTEEN, ipc_pastry = @IPC_PASTRY,
            ipc_bill = @IPC_BILL, ipc_housekeeping = @IPC_HOUSEKEEPING,
            ipc_svrtaxformedicine = @IPC_SVRTAXFORMEDICINE, ipc_ipno = @IPC_IPNO, ipc_modidate = @IPC_MODIDATE,
            ipc_bed = @IPC_BED, srv_dateedit = @SRV_DATEEDIT, ipc_codentry = @IPC_CODENTRY,
            ipscheme_procedurename = @IPSCHEME_PROCEDURENAME, gatepass = @GATEPASS, ipc_modifyrate_visit = @IPC_MODIFYRATE_VISIT,
            ipc_ipmedret_aft_discharge = @IPC_IPMEDRET_AFT_DISCHARGE, ip_passreq = @IP_PASSREQ,
            ipc_docbill = @IPC_DOCBILL, ipc_partreceipt = @IPC_PARTRECEIPT,
            ipc_modifyrate_service = @IPC_MODIFYRATE_SERVICE,
            ipc_nextdayrent_inapprox = @IPC_NEXTDAYRENT_INAPPROX,
            ipc_currencyconversion = @IPC_CURRENCYCONVERSION,
            ipc_acceptdiscountcategory = @IPC_ACCEPTDISCOUNTCATEGORY, ipc_teleenable = @IPC_TELEENABLE,
            ipc_allocsettlementpopup = @IPC_ALLOCSETTLEMENTPOPUP, ipc_alloc_defadvsel = @IPC_ALLOC_DEFADVSEL,
            ipc_taxwithslab = @Ipc_Taxwithslab, ipc_reipapproval = @IPC_REIPAPPROVAL,
            ipn_reiphours = @IPN_REIPHOURS, ipn_backdays = @Ipn_Backdays
            WHERE mh_code = @MH_CODE"
        Private Const UpdateHospitalSql As String = "UPDATE hospital SET
            hoc_serviceregno = @hoc_serviceregno, hod_servicetaxper = @HOD_SERVICETAXPER,
            hod_edcessaxper = @HOD_EDCESSAXPER, hod_shedcessaxper = @HOD_SHEDCESSAXPER,
            hoc_creditcardexpdt = @hoc_creditcardexpdt, hon_servicetaxdecrnd = @hon_servicetaxdecrnd,
            hon_edcesstaxdecrnd = @hon_edcesstaxdecrnd, hon_shedcesstaxdecrnd = @hon_shedcesstaxdecrnd
            WHERE ho_code = @MH_CODE"

        ''' <summary>
        ''' SELECT * returns every column, for the caller to read by name. When the hospital has no
        ''' parameter row, the table is empty.
        ''' </summary>
        Public Function RetrieveparamData(ByVal hoCode As String) As DataTable
            Return FillTable("SELECT * FROM ip_parameter WHERE mh_code = @code", hoCode)
        End Function

        ''' <summary>
        ''' This returns the hospital row that holds the service tax settings and the card expiry
        ''' setting. When no row has the code, the table is empty.
        ''' </summary>
        Public Function RetrieveHospital(ByVal hoCode As String) As DataTable
            Return FillTable("SELECT * FROM hospital WHERE ho_code = @code", hoCode)
        End Function

        ''' <summary>
        ''' This returns code and description pairs sorted by description, for a drop-down list.
        ''' FillTable still binds "code" to an empty string, which this SQL never references.
        ''' </summary>
        Public Function RetrieveProcategory() As DataTable
            Return FillTable("SELECT pc_code, pcc_desc FROM process_category ORDER BY pcc_desc", Nothing)
        End Function

        Public Function RetrieveAutovisitype() As DataTable
            Return FillTable("SELECT vs_code, vsc_desc FROM visit_type ORDER BY vsc_desc", Nothing)
        End Function

        Public Function RetrieveOutlet() As DataTable
            Return FillTable("SELECT ou_code, ouc_desc FROM outlet ORDER BY ouc_desc", Nothing)
        End Function

        Public Function RetrieveScheme() As DataTable
            Return FillTable("SELECT sc_code, scc_desc FROM scheme ORDER BY scc_desc", Nothing)
        End Function

        Public Function RetrieveSalutation() As DataTable
            Return FillTable("SELECT sa_code, sac_alias FROM salutation ORDER BY sac_alias", Nothing)
        End Function

        ''' <summary>
        ''' Updates the hospital's parameter row and hospital row in one transaction. Returns True
        ''' when both rows were updated; otherwise nothing is stored and it returns False.
        ''' </summary>
        Public Function SaveData(ByVal dto As ParameterSettingsDto) As Boolean
            ' A fresh connection is opened for each save. Using closes it even when a statement
            ' throws, and that exception then reaches ParameterSettingsBLL.SaveData.
            Using con As New NpgsqlConnection(ConnectionString)
                con.Open()
                ' Both updates run on con while this transaction is open. If an exception leaves
                ' it uncommitted, disposing it rolls it back, so neither update is kept.
                Using tran As NpgsqlTransaction = con.BeginTransaction()
                    ' OrElse skips the hospital update when the parameter update matched 0 rows.
                    ' When the parameter row is updated but no hospital row exists, the rollback
                    ' also undoes the first update; the tests check that ipn_cash then stays at
                    ' 1500.
                    If Execute(con, UpdateParameterSql, dto) = 0 OrElse Execute(con, UpdateHospitalSql, dto) = 0 Then
                        tran.Rollback()
                        Return False
                    End If
                    tran.Commit()
                    Return True
                End Using
            End Using
        End Function

        ''' <summary>
        ''' The string is read on every call. If there is no "CAS" entry, the indexer gives Nothing
        ''' and reading .ConnectionString throws.
        ''' </summary>
        Private Shared ReadOnly Property ConnectionString As String
            Get
                Return ConfigurationManager.ConnectionStrings("CAS").ConnectionString
            End Get
        End Property

        ''' <summary>
        ''' Every read goes through here, with a single parameter named "code". No Open call is
        ''' needed, because the data adapter opens the closed connection for Fill and closes it
        ''' again.
        ''' </summary>
        Private Function FillTable(ByVal sql As String, ByVal code As String) As DataTable
            Dim dt As New DataTable
            Using con As New NpgsqlConnection(ConnectionString), cmd As New NpgsqlCommand(sql, con)
                ' A Nothing code is bound as "", so the keyed queries then simply return no rows.
                cmd.Parameters.AddWithValue("code", If(code, ""))
                Using da As New NpgsqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

        Private Function Execute(ByVal con As NpgsqlConnection, ByVal sql As String, ByVal dto As ParameterSettingsDto) As Integer
            Using cmd As New NpgsqlCommand(sql, con)
                ' Each public DTO property becomes one parameter, named without "@" and spelled as
                ' in the SQL. A Nothing value is bound as DBNull, so that column becomes NULL.
                For Each member As Reflection.PropertyInfo In GetType(ParameterSettingsDto).GetProperties()
                    cmd.Parameters.AddWithValue(member.Name, If(member.GetValue(dto), DBNull.Value))
                Next
                ' The caller needs this affected-row count: 0 means that no row had the code.
                Return cmd.ExecuteNonQuery()
            End Using
        End Function
    End Class

End Namespace
