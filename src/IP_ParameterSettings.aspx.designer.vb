Partial Public Class IP_ParameterSettings

    '''<summary>
    '''ScriptManager1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ScriptManager1 As Global.System.Web.UI.ScriptManager

    '''<summary>
    '''divLoadMessage control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divLoadMessage As Global.System.Web.UI.UpdateProgress

    '''<summary>
    '''BillSldrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BillSldrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''RecieptNoTxt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RecieptNoTxt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''CashTxt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CashTxt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''AdvanceTxt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AdvanceTxt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''CreditTxt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CreditTxt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''PettycashTxt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PettycashTxt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''ComplmntyTxt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ComplmntyTxt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''KeepIPDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents KeepIPDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''IdleTimeTxt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents IdleTimeTxt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''CashChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CashChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''CreditChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CreditChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''ComplimentaryChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ComplimentaryChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''DoctorVisitDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DoctorVisitDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''AutoVisitTypeDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AutoVisitTypeDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''AutocalChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AutocalChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''NursingCareDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents NursingCareDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''SurgMedicineDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SurgMedicineDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''TheatreChargesDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TheatreChargesDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''OperchargesDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents OperchargesDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''HourlyChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents HourlyChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''AnaesSrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AnaesSrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''MedicineDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents MedicineDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''TheatreDetails1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TheatreDetails1 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''Select3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Select3 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''TheatreDetails2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TheatreDetails2 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''Select2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Select2 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''TheatreDetails3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TheatreDetails3 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''Select1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Select1 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''TheatreDetails4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TheatreDetails4 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''TheatreDetails5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TheatreDetails5 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''TheatreDetails6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TheatreDetails6 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''TheatreDetails7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TheatreDetails7 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''TheatreDetails8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TheatreDetails8 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''TheatreDetails9 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TheatreDetails9 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''TheatreDetails11 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TheatreDetails11 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''OutletDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents OutletDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''SurgeryTypeDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SurgeryTypeDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''SurgReqDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SurgReqDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''GraceDaysTxt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GraceDaysTxt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''GenderroomAlctnDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GenderroomAlctnDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''AdvDescTxt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents AdvDescTxt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''DeathEntryWhileDischargeChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DeathEntryWhileDischargeChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtAlertLimt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtAlertLimt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtBlockLimit control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtBlockLimit As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''PhrmcyChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PhrmcyChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''Head1Drop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Head1Drop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''IncludeserviceChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents IncludeserviceChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''TelephoneChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TelephoneChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''Head2Drop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Head2Drop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''FixedHeadChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents FixedHeadChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''CanteenChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CanteenChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''Head3Drop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Head3Drop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''PastryChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PastryChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''BillingChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BillingChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''HousekeepingChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents HousekeepingChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''ServiceTaxChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ServiceTaxChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''TelephonePopChk1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TelephonePopChk1 As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''TelephonePopDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TelephonePopDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''TelephonePopChk2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TelephonePopChk2 As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''TelephonePopTxt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TelephonePopTxt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''ServiceTaxTxt1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ServiceTaxTxt1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''ServiceTaxTxt2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ServiceTaxTxt2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''ServiceTaxDrop1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ServiceTaxDrop1 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''ServiceTaxTxt3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ServiceTaxTxt3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''ServiceTaxDrop2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ServiceTaxDrop2 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''ServiceTaxTxt4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ServiceTaxTxt4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''ServiceTaxDrop3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ServiceTaxDrop3 As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''IndivitualIPReqChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents IndivitualIPReqChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''LastIndivtlIPNOTxt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LastIndivtlIPNOTxt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''ChangeAdmsnDateChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ChangeAdmsnDateChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''MultiplPatBedChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents MultiplPatBedChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''ChangeServcDateChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ChangeServcDateChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''SevcCHrgntryChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SevcCHrgntryChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''ProcdreNameChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ProcdreNameChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''GatePassChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents GatePassChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''ChangeVisitChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ChangeVisitChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''MedicineReturnsChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents MedicineReturnsChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''PassReqChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PassReqChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''CreditRoundDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CreditRoundDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''DoctorBillingChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DoctorBillingChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''PatientPayableRoundDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PatientPayableRoundDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''BillPartiallyChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents BillPartiallyChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''PaiseTxt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents PaiseTxt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''RoundingDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents RoundingDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''ChangeProcedureChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ChangeProcedureChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''NextDayChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents NextDayChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''VisitDurAdmission control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents VisitDurAdmission As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''CurConvChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CurConvChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''ConcessionChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ConcessionChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkSettlementpopup control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkSettlementpopup As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkAdvanceSelct control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkAdvanceSelct As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''SelectReIpApproval control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SelectReIpApproval As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''txtAdmissionHour control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtAdmissionHour As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtBackdays control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtBackdays As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''ShareHoldersDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ShareHoldersDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''StaffDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents StaffDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''SalutationForNewBornDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents SalutationForNewBornDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''idproofreqdrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents idproofreqdrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''CreditCardExpDateDrop control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents CreditCardExpDateDrop As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''HalfDayChk control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents HalfDayChk As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''MinHalfHourTxt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents MinHalfHourTxt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''MinFullHourTxt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents MinFullHourTxt As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''chkSlabTax control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkSlabTax As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''updateBtnhidden control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents updateBtnhidden As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''btnClose control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnClose As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''updatepanel1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents updatepanel1 As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''form1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm
End Class
