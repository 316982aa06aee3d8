Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' The in-patient parameters of one hospital (MH_CODE) as the page saves them. Text and Y/N
    ''' flags are strings; numbers are decimals, like the numeric columns they fill.
    ''' </summary>
    Public Class ParameterSettingsDto
        ''' <summary>
        ''' The key of both updates. SaveData matches it against ip_parameter.mh_code and against
        ''' hospital.ho_code. If it is Nothing it is bound as DBNull, neither WHERE finds a row, and
        ''' the save returns False.
        ''' </summary>
        Public Property MH_CODE As String
        Public Property IPC_BILLSEP As String
        Public Property IPN_CASH As Decimal
        Public Property IPN_CREDIT As Decimal
        Public Property IPN_COMPLI As Decimal
        Public Property IPN_RECP As Decimal
        Public Property IPN_ARNO As Decimal
        Public Property IPN_PETTYNO As Decimal
        Public Property IPC_IPRECORD As String
        Public Property IPN_IDLETIME As Decimal
        Public Property IPC_VSCODE As String
        Public Property IPC_DOC_VS_CODE As String
        Public Property IPC_NUCODE As String
        Public Property IPC_MEDCCODE As String
        Public Property IPC_THER As String
        Public Property IPC_OPER As String
        Public Property IPC_ANEST As String
        Public Property IPC_MEDICINE As String
        Public Property OU_CODE As String
        Public Property IPC_SURGERY As String
        Public Property IPC_ASST_REQD As String
        Public Property IPC_GENDERWISEROOMALLOCATION As String
        Public Property IPC_ADVDESC As String
        ''' <summary>
        ''' This is written to ipn_cashalertlimit, despite its IPC prefix. The tests show that a
        ''' save with it above IPC_BlockLimt is refused, while equal values are saved.
        ''' </summary>
        Public Property IPC_AlertLimt As Decimal
        ''' <summary>
        ''' This is written to ipn_cashblocklimit. The seeded value is 10000, which a refused save
        ''' leaves in place.
        ''' </summary>
        Public Property IPC_BlockLimt As Decimal
        Public Property IPN_DAYS As Decimal
        Public Property SHARESC_CODE As String
        Public Property IPC_STAFFSCHEME As String
        Public Property IPC_NEWBORN_SACODE As String
        Public Property IPN_MINHRFORHALFDAYRENT As Decimal
        Public Property IPN_MINHRFORFULLDAYRENT As Decimal
        ''' <summary>
        ''' The test saves 42 from LastIndivtlIPNOTxt and reads it back as the text "42".
        ''' </summary>
        Public Property IPD_LASTIPNUMBER As Decimal
        Public Property IPC_ROUND As String
        Public Property IPN_NETDECROUND As Decimal
        Public Property IPN_CRDECROUND As Decimal
        Public Property IPC_RNDTYPE As String
        ''' <summary>
        ''' This is bound to the column ipc_checkvisit_admission. Its lowercase name is also the
        ''' parameter name the SQL uses.
        ''' </summary>
        Public Property doc_visitduradmission As String
        Public Property IPC_PHCODE As String
        Public Property IPC_TLCODE As String
        Public Property IPC_CANTEENCODE As String
        Public Property IPC_CHIEF As String
        Public Property IPC_GUEST As String
        Public Property IPC_1STASST As String
        Public Property IPC_2NDASST As String
        Public Property IPC_3RDASST As String
        Public Property IPC_ANEST2 As String
        Public Property IPC_ANAES_FINAL As String
        Public Property IPC_OPER_FINAL As String
        Public Property IPC_CHECKOUTPATH As String
        ''' <summary>
        ''' This is bound to ipc_idproofreq. The test stores "Y" chosen in idproofreqdrop.
        ''' </summary>
        Public Property idproofreq As String
        ''' <summary>
        ''' The tests show "Y" when CashChk is ticked and "N" when it is not. IPC_CREDITTYPE is "Y"
        ''' from a ticked CreditChk in the same way.
        ''' </summary>
        Public Property IPC_CASHTYPE As String
        Public Property IPC_CREDITTYPE As String
        Public Property IPC_COMPLITYPE As String
        Public Property IPC_ANSHOUR As String
        Public Property IPC_DOCVISIT_FEE_IN_BILL As String
        Public Property IPC_DEATHDETLS_DISCENTRY As String
        Public Property IPC_HALFDAYROOMRENT As String
        Public Property IPC_PHARMACY As String
        Public Property IPC_ALLHEAD As String
        Public Property IPC_TELEPHONE As String
        Public Property IPC_FIXHEAD As String
        Public Property IPC_CANTEEN As String
        Public Property IPC_PASTRY As String
        Public Property IPC_BILL As String
        Public Property IPC_HOUSEKEEPING As String
        Public Property IPC_SVRTAXFORMEDICINE As String
        Public Property IPC_IPNO As String
        Public Property IPC_MODIDATE As String
        Public Property IPC_BED As String
        Public Property SRV_DATEEDIT As String
        Public Property IPC_CODENTRY As String
        Public Property IPSCHEME_PROCEDURENAME As String
        ''' <summary>
        ''' This is bound to the column gatepass. A ticked GatePassChk stores "Y" in the tests.
        ''' </summary>
        Public Property GATEPASS As String
        Public Property IPC_MODIFYRATE_VISIT As String
        Public Property IPC_IPMEDRET_AFT_DISCHARGE As String
        Public Property IP_PASSREQ As String
        Public Property IPC_DOCBILL As String
        Public Property IPC_PARTRECEIPT As String
        Public Property IPC_MODIFYRATE_SERVICE As String
        Public Property IPC_NEXTDAYRENT_INAPPROX As String
        Public Property IPC_CURRENCYCONVERSION As String
        Public Property IPC_ACCEPTDISCOUNTCATEGORY As String
        Public Property IPC_TELEENABLE As String
        Public Property IPC_ALLOCSETTLEMENTPOPUP As String
        Public Property IPC_ALLOC_DEFADVSEL As String
        Public Property Ipc_Taxwithslab As String
        ''' <summary>
        ''' This member and the seven after it, up to hon_shedcesstaxdecrnd, are written to the
        ''' hospital row by UpdateHospitalSql, not to ip_parameter.
        ''' </summary>
        Public Property hoc_serviceregno As String
        Public Property HOD_SERVICETAXPER As Decimal
        Public Property HOD_EDCESSAXPER As Decimal
        Public Property HOD_SHEDCESSAXPER As Decimal
        ''' <summary>
        ''' The seeded "H" is shown as the selected CreditCardExpDateDrop value. When the column is
        ''' NULL, the page shows "N" instead.
        ''' </summary>
        Public Property hoc_creditcardexpdt As String
        Public Property hon_servicetaxdecrnd As Decimal
        Public Property hon_edcesstaxdecrnd As Decimal
        Public Property hon_shedcesstaxdecrnd As Decimal
        ''' <summary>
        ''' The last three members go back to ip_parameter, as ipc_reipapproval, ipn_reiphours and
        ''' ipn_backdays.
        ''' </summary>
        Public Property IPC_REIPAPPROVAL As String
        Public Property IPN_REIPHOURS As Decimal
        Public Property Ipn_Backdays As Decimal
    End Class

End Namespace
