/*
 * Builds account data inside a WizardXMLBinary.Petuna instance from lists of XMLTypes.cXMLObject
 * values, addressed by account number and a class name. SendToClass finds every AcctType entry
 * whose AccountNumber matches, calls AddNewAcctType and searches again when none does, then hands
 * the entry's index and the data list to a private setter chosen by ClassName. The Module 4
 * setters below each walk the list, map the member number to a slot (0 stays 0, 2 to 4 become 1 to
 * 3), and write each object's ElementData or AttrData to the field named by its CtrlTagName. The
 * public Remove methods find accounts by AccountID instead and delete other-brokerage or dependent
 * entries. Every method works on the one petuna field, and ClearClasses acts on that same
 * instance.
 */
using System;
using System.Collections;

namespace WizardClassCreator
{
	public partial class ClassCreator
	{
		/// <summary>
		/// The single Petuna instance that every method reads and writes; setters reach account
		/// entries through its AcctType array by index, so an index taken in SendToClass is only
		/// meaningful for this instance.
		/// </summary>
		private WizardXMLBinary.Petuna petuna;

		/// <summary>
		/// Builds the Petuna from an account number alone; the two-argument constructor passes an
		/// account ID first and the account number second.
		/// </summary>
		public ClassCreator(string AccountNumber)
		{
			this.petuna = new WizardXMLBinary.Petuna(AccountNumber);
		}

		public ClassCreator(string AccountID, string AccountNumber)
		{
			this.petuna = new WizardXMLBinary.Petuna(AccountID, AccountNumber);
		}

		/// <summary>
		/// clears the classes
		/// </summary>
		public void ClearClasses()
		{
			// Delegates to ClearPetuna on the shared instance, so later SendToClass and Remove
			// calls act on whatever state that call leaves behind.
			this.petuna.ClearPetuna();
		}

		/// <summary>
		/// Writes aryData into each account entry whose AccountNumber equals AccountNumber,
		/// choosing the setter by ClassName. MemberID goes only to the setters that take a member.
		/// For example, ClassName "Income" with MemberID 3 ends in SetIncome(i, aryData, 3), which
		/// writes into Financials[2] of that account.
		/// </summary>
		public void SendToClass(
			string AccountNumber, 
			string ClassName,
			int MemberID,
			ArrayList aryData)
		{
			// Set once any entry matches, even if ClassName hits no case, so an unknown class name
			// writes nothing and also adds no account.
			bool Found = false;

			// Each pass searches and dispatches; if nothing matched, an account is added and the
			// search runs again, and the loop ends only after a pass that finds a match.
			while(Found == false)
			{
				// The null check lets a call on a Petuna with no accounts skip straight to adding
				// one. There is no break, so every entry sharing the number is updated, not just
				// the first.
				for (int i = 0; this.petuna.AcctType != null && i < this.petuna.AcctType.Length; i++)
				{
					// Plain string equality is ordinal, so a number that differs only in case or
					// spacing does not match and leads to a new account being added.
					if(this.petuna.AcctType[i].AccountNumber == AccountNumber)
					{
						switch (ClassName)
						{
								//Module 1
							case "NYSERegistration":
								this.SetNYSERegistration(i, aryData);
								break;
							case "AccountInformation":
								this.SetAccountInformation(i, aryData);
								break;
							case "AccountInstructions":
								this.SetAccountInstructions(i, aryData);
								break;
							case "TaxWithholdingsW9Backup":
								// Only the first object in aryData is read, so an empty list
								// throws. The Specified flag receives the same Boolean as the
								// value, so a false value also leaves the field marked as not
								// specified.
								this.petuna.AcctType[i].AccountDetail.TaxWithholdingsW9Backup = Convert.ToBoolean(((XMLTypes.cXMLObject)aryData[0]).ElementData);
								this.petuna.AcctType[i].AccountDetail.TaxWithholdingsW9BackupSpecified = Convert.ToBoolean(((XMLTypes.cXMLObject)aryData[0]).ElementData);
								break;
							case "EstablishMargin":
								// Same pattern as the W9 backup flag: first object only, and the
								// converted value doubles as its own Specified flag.
								this.petuna.AcctType[i].AccountDetail.EstablishMargin = Convert.ToBoolean(((XMLTypes.cXMLObject)aryData[0]).ElementData);
								this.petuna.AcctType[i].AccountDetail.EstablishMarginSpecified = Convert.ToBoolean(((XMLTypes.cXMLObject)aryData[0]).ElementData);
								break;
							case "AccountDetailOptions":
								this.SetAccountDetailOptions(i, aryData);
								break;
								//Module 2	
							case "Name":
								this.SetNamesName(i, aryData, MemberID);
								break;
							case "AddressInformation":
								this.SetNamesAddressInformation(i, aryData, MemberID);
								break;
							case "AdditionalInformation":
								this.SetNamesAdditionalInformation(i, aryData, MemberID);
								break;
							case "BeneficiaryName":
								this.SetNamesBeneficiary(i, aryData, MemberID);
								break;
							case "AssociatesName":
								this.SetNamesAssociate(i, aryData, MemberID);
								break;
							case "PhoneNumber":
								this.SetContactPhoneNumbers(i, aryData, MemberID);
								break;
							case "EmailAddresses":
								this.SetEmailAddresses(i, aryData, MemberID);
								break;
							case "PreferredContactMethod":
								this.SetPreferredContactMethod(i, aryData, MemberID);
								break;
							case "PhysicalAddress":
								this.SetPhysicalAddressInformation(i, aryData, MemberID);
								break;
							case "PublicSecurities":
								this.SetPublicSecurities(i, aryData, MemberID);
								break;
							case "OfficerStatus":
								this.SetOfficerStatus(i, aryData, MemberID);
								break;
							case "ClientCompanyRelationship":
								this.SetClientCompanyRelationship(i, aryData, MemberID);
								break;
							case "EmployerOfClient":
								this.SetEmployerOfClient(i, aryData, MemberID);
								break;
							case "AttorneyInformation":
								this.SetAttorneyInformation(i, aryData, MemberID);
								break;
							case "CPAInformation":
								this.SetCPAInformation(i, aryData, MemberID);
								break;
							case "Employment":
								this.SetEmploymentInformation(i, aryData, MemberID);
								break;
							case "BusinessInformation":
								this.SetBusinessInformation(i, aryData, MemberID);
								break;
							case "TemporaryAddress":
								this.SetTemporaryAddress(i, aryData, MemberID);
								break;
							case "DuplicateCopies":
								this.SetDuplicateCopies(i, aryData, MemberID);
								break;
								//Module 3
							case "Asset":
								this.SetAssets(i, aryData, MemberID);
								break;
							case "FutureIncome":
								this.SetFutureIncome(i, aryData, MemberID);
								break;
							case "BankInformation":
								this.SetBankInformation(i, aryData, MemberID);
								break;
							case "InsuranceTypes":
								this.SetInsuranceTypes(i, aryData, MemberID);
								break;
							// This case and the ones down to CheckWriting pass no MemberID, so
							// their setters cannot tell members apart.
							case "Transactions":
								this.SetPermissibleTransactions(i, aryData);
								break;
							case "InvestmentGoals":
								this.SetInvestmentGoals(i, aryData);
								break;
							case "InvestmentExperience":
								this.SetInvestmentExperience(i, aryData);
								break;
							case "BrokerTradeDiscretion":
								this.SetBrokerTradeDiscretion(i, aryData);
								break;
							case "ThirdPartyTradeAuth":
								this.SetThirdPartyTradeAuth(i, aryData);
								break;
							case "MoneyMarketInformation":
								this.SetMoneyMarketInformation(i, aryData);
								break;
							case "CheckWriting":
								this.SetCheckWriting(i, aryData);
								break;
								//Module 4
							case "MaritalInformation":
								this.SetMaritalInformation(i, aryData, MemberID);
								break;
							case "DependentInformation":
								this.SetDependentInformation(i, aryData, MemberID);
								break;
							case "Income":
								this.SetIncome(i, aryData, MemberID);
								break;
							case "OtherBrokerage":
								this.SetOtherBrokerage(i, aryData, MemberID);
								break;
							case "FinancialPlans":
								this.SetFinancialPlans(i, aryData, MemberID);
								break;
							case "RetirementPlan":
								this.SetRetirementPlan(i, aryData, MemberID);
								break;
							case "WillPOAInformation":
								this.SetWillPOAInformation(i, aryData, MemberID);
								break;
						}
						Found = true;
					}	
				}
				if (Found == false)
				{
					// The account number is given as both arguments; the next pass of the while
					// loop then repeats the search and the dispatch.
					this.petuna.AddNewAcctType(
						AccountNumber,
						AccountNumber);
				}
			}
		}

        #region Module 4 Sets

        /// <summary>
        /// Writes retirement-plan fields for one member. Member 0 uses Retirements[0] and members 2
        /// to 4 use Retirements[member - 1]; member 1 and any other value match no case and are
        /// ignored. Each object calls AddRetirementPlanType with its AttrData and writes its tag
        /// into the RetirementPlan entry at the index that call returns.
        /// </summary>
        private void SetRetirementPlan(int loc, ArrayList ary, int member)
        {
            int j = 0;
            int ret = 0;
            foreach (XMLTypes.cXMLObject o in ary)
            {
                // member is the same for every object, so each pass takes the same branch; a
                // member of 1 or 5 leaves the method without writing anything.
                switch (member)
                {
                    case 0:
                        // CheckForRetirement runs before Retirements[0] is indexed, and again for
                        // every object. MemberIDSpecified is set true even for member 0, so a zero
                        // ID is still marked as given.
                        this.petuna.AcctType[loc].CheckForRetirement(0);
                        this.petuna.AcctType[loc].Retirements[0].MemberID = 0;
                        this.petuna.AcctType[loc].Retirements[0].MemberIDSpecified = true;
                        // The index returned for this object's AttrData decides which
                        // RetirementPlan entry its tag fills.
                        ret = this.petuna.AcctType[loc].Retirements[0].AddRetirementPlanType(o.AttrData);
                        switch (o.CtrlTagName)
                        {
                            case "IsType":
                                this.petuna.AcctType[loc].Retirements[0].RetirementPlan[ret].IsType = Convert.ToBoolean(o.ElementData);
                                break;
                            case "IsTransferable":
                                this.petuna.AcctType[loc].Retirements[0].RetirementPlan[ret].IsTransferable = Convert.ToBoolean(o.ElementData);
                                break;
                            case "Custodian":
                                this.petuna.AcctType[loc].Retirements[0].RetirementPlan[ret].Custodian = o.ElementData;
                                break;
                            // Type is taken from AttrData, not ElementData, unlike the other three
                            // tags.
                            case "Type":
                                this.petuna.AcctType[loc].Retirements[0].RetirementPlan[ret].Type = o.AttrData;
                                break;
                        }
                        break;
                    case 2:
                    case 3:
                    case 4:
                        // Member 2 gives j = 1 and member 4 gives j = 3, leaving slot 0 to member
                        // 0.
                        j = member - 1;
                        this.petuna.AcctType[loc].CheckForRetirement(j);
                        // MemberID stores the member number itself, so Retirements[2] holds member
                        // 3.
                        this.petuna.AcctType[loc].Retirements[j].MemberID = member;
                        this.petuna.AcctType[loc].Retirements[j].MemberIDSpecified = true;
                        ret = this.petuna.AcctType[loc].Retirements[j].AddRetirementPlanType(o.AttrData);
                        switch (o.CtrlTagName)
                        {
                            case "IsType":
                                this.petuna.AcctType[loc].Retirements[j].RetirementPlan[ret].IsType = Convert.ToBoolean(o.ElementData);
                                break;
                            case "IsTransferable":
                                this.petuna.AcctType[loc].Retirements[j].RetirementPlan[ret].IsTransferable = Convert.ToBoolean(o.ElementData);
                                break;
                            case "Custodian":
                                this.petuna.AcctType[loc].Retirements[j].RetirementPlan[ret].Custodian = o.ElementData;
                                break;
                            case "Type":
                                this.petuna.AcctType[loc].Retirements[j].RetirementPlan[ret].Type = o.AttrData;
                                break;
                        }
                        break;
                }
            }
        }

        /// <summary>
        /// Fills the WillPOAInformation block of Retirements[slot] for one member, with the same
        /// member-to-slot mapping as SetRetirementPlan. Unlike that method there is no index
        /// lookup: each tag writes one field of WillPOAInformation or of its Address, and tags not
        /// listed are skipped.
        /// </summary>
        private void SetWillPOAInformation(int loc, ArrayList ary, int member)
        {
            int j = 0;
            foreach (XMLTypes.cXMLObject o in ary)
            {
                // Switching on the string form of member has the same effect as the integer switch
                // in SetRetirementPlan: only "0", "2", "3" and "4" write anything.
                switch (member.ToString())
                {
                    case "0":
                        this.petuna.AcctType[loc].CheckForRetirement(0);
                        this.petuna.AcctType[loc].Retirements[0].MemberID = 0;
                        this.petuna.AcctType[loc].Retirements[0].MemberIDSpecified = true;
                        // The slot set-up above repeats for every object; only this tag switch
                        // differs from one object to the next.
                        switch (o.CtrlTagName)
                        {
                            case "HasWill":
                                this.petuna.AcctType[loc].Retirements[0].WillPOAInformation.HasWill = Convert.ToBoolean(o.ElementData);
                                break;
                            case "HasLivingWill":
                                this.petuna.AcctType[loc].Retirements[0].WillPOAInformation.HasLivingWill = Convert.ToBoolean(o.ElementData);
                                break;
                            case "HasExecutePOA":
                                this.petuna.AcctType[loc].Retirements[0].WillPOAInformation.HasExecutePOA = Convert.ToBoolean(o.ElementData);
                                break;
                            case "HasLivingTrust":
                                this.petuna.AcctType[loc].Retirements[0].WillPOAInformation.HasLivingTrust = Convert.ToBoolean(o.ElementData);
                                break;
                            case "Name":
                                this.petuna.AcctType[loc].Retirements[0].WillPOAInformation.Name = o.ElementData;
                                break;
                            // Address fields go through WillPOAInformation.Address, which is
                            // indexed directly on each write.
                            case "Addr1":
                                this.petuna.AcctType[loc].Retirements[0].WillPOAInformation.Address.Addr1 = o.ElementData;
                                break;
                            case "Addr2":
                                this.petuna.AcctType[loc].Retirements[0].WillPOAInformation.Address.Addr2 = o.ElementData;
                                break;
                            case "City":
                                this.petuna.AcctType[loc].Retirements[0].WillPOAInformation.Address.City = o.ElementData;
                                break;
                            case "StateCountry":
                                this.petuna.AcctType[loc].Retirements[0].WillPOAInformation.Address.StateCountry = o.ElementData;
                                break;
                            case "ZipCode":
                                this.petuna.AcctType[loc].Retirements[0].WillPOAInformation.Address.ZipCode = o.ElementData;
                                break;
                            case "Apt":
                                this.petuna.AcctType[loc].Retirements[0].WillPOAInformation.Address.Apt = o.ElementData;
                                break;
                            case "CountryOfResidence":
                                this.petuna.AcctType[loc].Retirements[0].WillPOAInformation.Address.CountryOfResidence = o.ElementData;
                                break;
                            case "Phone":
                                this.petuna.AcctType[loc].Retirements[0].WillPOAInformation.Phone = o.ElementData;
                                break;
                        }
                        break;
                    case "2":
                    case "3":
                    case "4":
                        j = member - 1;
                        this.petuna.AcctType[loc].CheckForRetirement(j);
                        // j + 1 equals member here, so member 3 is stored with MemberID 3 in slot
                        // 2.
                        this.petuna.AcctType[loc].Retirements[j].MemberID = j + 1;
                        this.petuna.AcctType[loc].Retirements[j].MemberIDSpecified = true;

                        switch (o.CtrlTagName)
                        {
                            case "HasWill":
                                this.petuna.AcctType[loc].Retirements[j].WillPOAInformation.HasWill = Convert.ToBoolean(o.ElementData);
                                break;
                            case "HasLivingWill":
                                this.petuna.AcctType[loc].Retirements[j].WillPOAInformation.HasLivingWill = Convert.ToBoolean(o.ElementData);
                                break;
                            case "HasExecutePOA":
                                this.petuna.AcctType[loc].Retirements[j].WillPOAInformation.HasExecutePOA = Convert.ToBoolean(o.ElementData);
                                break;
                            case "HasLivingTrust":
                                this.petuna.AcctType[loc].Retirements[j].WillPOAInformation.HasLivingTrust = Convert.ToBoolean(o.ElementData);
                                break;
                            case "Name":
                                this.petuna.AcctType[loc].Retirements[j].WillPOAInformation.Name = o.ElementData;
                                break;
                            case "Addr1":
                                this.petuna.AcctType[loc].Retirements[j].WillPOAInformation.Address.Addr1 = o.ElementData;
                                break;
                            case "Addr2":
                                this.petuna.AcctType[loc].Retirements[j].WillPOAInformation.Address.Addr2 = o.ElementData;
                                break;
                            case "City":
                                this.petuna.AcctType[loc].Retirements[j].WillPOAInformation.Address.City = o.ElementData;
                                break;
                            case "StateCountry":
                                this.petuna.AcctType[loc].Retirements[j].WillPOAInformation.Address.StateCountry = o.ElementData;
                                break;
                            case "ZipCode":
                                this.petuna.AcctType[loc].Retirements[j].WillPOAInformation.Address.ZipCode = o.ElementData;
                                break;
                            case "Apt":
                                this.petuna.AcctType[loc].Retirements[j].WillPOAInformation.Address.Apt = o.ElementData;
                                break;
                            case "CountryOfResidence":
                                this.petuna.AcctType[loc].Retirements[j].WillPOAInformation.Address.CountryOfResidence = o.ElementData;
                                break;
                            case "Phone":
                                this.petuna.AcctType[loc].Retirements[j].WillPOAInformation.Phone = o.ElementData;
                                break;
                        }
                        break;
                }
            }
        }

        /// <param name="loc">Import location number i in the array.  This was the way the data was sent to this class</param>
        private void SetIncome(int loc, ArrayList ary, int member)
        {
            // Writes the Income fields of Financials[slot] for one member, slot 0 for member 0 and
            // member - 1 for members 2 to 4. All three fields take the raw ElementData with no
            // conversion.
            int j = 0;
            foreach (XMLTypes.cXMLObject o in ary)
            {
                switch (member.ToString())
                {
                    case "0":
                        this.petuna.AcctType[loc].CheckForFinancial(0);
                        this.petuna.AcctType[loc].Financials[0].MemberID = 0;
                        this.petuna.AcctType[loc].Financials[0].MemberIDSpecified = true;
                        // Tags other than IncomeType, LiquidAssets and NetWorth are ignored.
                        switch (o.CtrlTagName)
                        {
                            case "IncomeType":
                                this.petuna.AcctType[loc].Financials[0].Income.IncomeType = o.ElementData;
                                break;
                            case "LiquidAssets":
                                this.petuna.AcctType[loc].Financials[0].Income.LiquidAssets = o.ElementData;
                                break;
                            case "NetWorth":
                                this.petuna.AcctType[loc].Financials[0].Income.NetWorth = o.ElementData;
                                break;
                        }
                        break;
                    case "2":
                    case "3":
                    case "4":
                        j = member - 1;
                        this.petuna.AcctType[loc].CheckForFinancial(j);
                        this.petuna.AcctType[loc].Financials[j].MemberID = j + 1;
                        this.petuna.AcctType[loc].Financials[j].MemberIDSpecified = true;
                        switch (o.CtrlTagName)
                        {
                            case "IncomeType":
                                this.petuna.AcctType[loc].Financials[j].Income.IncomeType = o.ElementData;
                                break;
                            case "LiquidAssets":
                                this.petuna.AcctType[loc].Financials[j].Income.LiquidAssets = o.ElementData;
                                break;
                            case "NetWorth":
                                this.petuna.AcctType[loc].Financials[j].Income.NetWorth = o.ElementData;
                                break;
                        }
                        break;
                }

            }
        }


        /// <summary>
        /// Deletes all OtherBrokerage data
        /// </summary>
        public void RemoveAllOtherBrokerages(string AccountNumber, string AccountID)
        {
            // Accounts are matched by AccountID here, not by AccountNumber as SendToClass does.
            for (int i = 0; i < this.petuna.AcctType.Length; i++)
            {
                if (this.petuna.AcctType[i].AccountID == AccountID)
                {
                    // Every member slot in Financials is cleared, not just one member's.
                    for (int j = 0; j < this.petuna.AcctType[i].Financials.Length; j++)
                    {
                        if (this.petuna.AcctType[i].Financials[j].OtherBrokerage != null)
                        {
                            // Removal counts down to index 0, so if a removal moves later entries
                            // down, none of the entries still to be visited is skipped.
                            for (int k = this.petuna.AcctType[i].Financials[j].OtherBrokerage.Length; k >= 0; k--)
                            {
                                this.petuna.AcctType[i].Financials[j].RemoveOtherBrokerage(k);
                            }
                        }
                    }
                    // Only the first account with this AccountID is cleared; later accounts with
                    // the same ID are left as they are.
                    break;
                }
            }
        }

        /// <summary>
        /// Deletes all OtherBrokerage data based on member
        /// </summary>
        public void RemoveAllOtherBrokerages(string AccountNumber, string AccountID, int member)
        {
            // Members 2 to 4 sit in slots 1 to 3, where SetOtherBrokerage stores them. The Length
            // check guards against an index that is too high.
            int slot = member == 0 ? 0 : member - 1;
            for (int i = 0; i < this.petuna.AcctType.Length; i++)
            {
                // An account with too few Financials slots for this member is passed over rather
                // than indexed.
                if (this.petuna.AcctType[i].AccountID == AccountID && this.petuna.AcctType[i].Financials.Length > slot)
                {
                    // When this account has no other-brokerage list, the loop moves on to the next
                    // account with the same AccountID.
                    if (this.petuna.AcctType[i].Financials[slot].OtherBrokerage != null)
                    {
                        for (int k = this.petuna.AcctType[i].Financials[slot].OtherBrokerage.Length; k >= 0; k--)
                        {
                            this.petuna.AcctType[i].Financials[slot].RemoveOtherBrokerage(k);
                        }

                        // The break sits inside the null check, so the search stops only once a
                        // list has been cleared.
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// remove the OtherBrokerage entry
        /// </summary>
        /// <param name="AccountNumber">AccountNumber</param>
        /// <param name="AccountID">AccountID</param>
        /// <param name="otherbrokerage">The other BrokerageID</param>
        public void RemoveOtherBrokerage(
            string AccountNumber,
            string AccountID,
            int member,
            int otherbrokerage)
        {
            // Every account with this AccountID is changed. Members 2 to 4 sit in slots 1 to 3,
            // where SetOtherBrokerage stores them.
            int slot = member == 0 ? 0 : member - 1;
            for (int i = 0; i < this.petuna.AcctType.Length; i++)
            {
                if (this.petuna.AcctType[i].AccountID == AccountID)
                {
                    // otherbrokerage is passed straight to RemoveOtherBrokerage as the position
                    // within that slot's list.
                    this.petuna.AcctType[i].Financials[slot].RemoveOtherBrokerage(otherbrokerage);
                }
            }
        }

        /// <summary>
        /// Appends one new other-brokerage entry to the member's Financials slot on each call and
        /// fills it from the tags in ary, with the same member mapping as SetIncome. Calling it
        /// twice for the same member gives two entries, not an update of the first.
        /// </summary>
        private void SetOtherBrokerage(int loc, ArrayList ary, int member)
        {
            int j = 0;
            int ret = 0;
            // Added makes the new entry be created once per call, on the first object, so every
            // later object writes into that same entry.
            bool Added = false;
            foreach (XMLTypes.cXMLObject o in ary)
            {
                switch (member.ToString())
                {
                    case "0":
                        this.petuna.AcctType[loc].CheckForFinancial(0);
                        this.petuna.AcctType[loc].Financials[0].MemberID = 0;
                        this.petuna.AcctType[loc].Financials[0].MemberIDSpecified = true;
                        // The append runs after CheckForFinancial and the MemberID set-up, so the
                        // slot is handled before its OtherBrokerage list is read.
                        if (Added == false)
                        {
                            // The current length is the index of the entry about to be added: with
                            // two entries already present, ret is 2 and CheckForOtherBrokerage(2)
                            // is asked for the third.
                            ret = this.petuna.AcctType[loc].Financials[0].OtherBrokerage.Length;
                            this.petuna.AcctType[loc].Financials[0].CheckForOtherBrokerage(ret);
                            Added = true;
                        }
                        // InstitutionName and Value are stored as text; the other six tags go
                        // through Convert.ToBoolean and need a value it accepts.
                        switch (o.CtrlTagName)
                        {
                            case "InstitutionName":
                                this.petuna.AcctType[loc].Financials[0].OtherBrokerage[ret].InstitutionName = o.ElementData;
                                break;
                            case "Value":
                                this.petuna.AcctType[loc].Financials[0].OtherBrokerage[ret].Value = o.ElementData;
                                break;
                            case "Stocks":
                                this.petuna.AcctType[loc].Financials[0].OtherBrokerage[ret].Stocks = Convert.ToBoolean(o.ElementData);
                                break;
                            case "Bonds":
                                this.petuna.AcctType[loc].Financials[0].OtherBrokerage[ret].Bonds = Convert.ToBoolean(o.ElementData);
                                break;
                            case "MutualFunds":
                                this.petuna.AcctType[loc].Financials[0].OtherBrokerage[ret].MutualFunds = Convert.ToBoolean(o.ElementData); ;
                                break;
                            case "CheckWriting":
                                this.petuna.AcctType[loc].Financials[0].OtherBrokerage[ret].CheckWriting = Convert.ToBoolean(o.ElementData);
                                break;
                            case "DebitCard":
                                this.petuna.AcctType[loc].Financials[0].OtherBrokerage[ret].DebitCard = Convert.ToBoolean(o.ElementData);
                                break;
                            case "Margin":
                                this.petuna.AcctType[loc].Financials[0].OtherBrokerage[ret].Margin = Convert.ToBoolean(o.ElementData);
                                break;
                        }
                        break;
                    case "2":
                    case "3":
                    case "4":
                        // For member 2, j is 1 and the new entry goes into Financials[1].
                        j = member - 1;
                        this.petuna.AcctType[loc].CheckForFinancial(j);
                        this.petuna.AcctType[loc].Financials[j].MemberID = j + 1;
                        this.petuna.AcctType[loc].Financials[j].MemberIDSpecified = true;
                        // Same one-time append as for member 0, on slot j instead.
                        if (Added == false)
                        {
                            ret = this.petuna.AcctType[loc].Financials[j].OtherBrokerage.Length;
                            this.petuna.AcctType[loc].Financials[j].CheckForOtherBrokerage(ret);
                            Added = true;
                        }
                        switch (o.CtrlTagName)
                        {
                            case "InstitutionName":
                                this.petuna.AcctType[loc].Financials[j].OtherBrokerage[ret].InstitutionName = o.ElementData;
                                break;
                            case "Value":
                                this.petuna.AcctType[loc].Financials[j].OtherBrokerage[ret].Value = o.ElementData;
                                break;
                            case "Stocks":
                                this.petuna.AcctType[loc].Financials[j].OtherBrokerage[ret].Stocks = Convert.ToBoolean(o.ElementData);
                                break;
                            case "Bonds":
                                this.petuna.AcctType[loc].Financials[j].OtherBrokerage[ret].Bonds = Convert.ToBoolean(o.ElementData);
                                break;
                            case "MutualFunds":
                                this.petuna.AcctType[loc].Financials[j].OtherBrokerage[ret].MutualFunds = Convert.ToBoolean(o.ElementData); ;
                                break;
                            case "CheckWriting":
                                this.petuna.AcctType[loc].Financials[j].OtherBrokerage[ret].CheckWriting = Convert.ToBoolean(o.ElementData);
                                break;
                            case "DebitCard":
                                this.petuna.AcctType[loc].Financials[j].OtherBrokerage[ret].DebitCard = Convert.ToBoolean(o.ElementData);
                                break;
                            case "Margin":
                                this.petuna.AcctType[loc].Financials[j].OtherBrokerage[ret].Margin = Convert.ToBoolean(o.ElementData);
                                break;
                        }
                        break;
                }
            }
        }

        /// <summary>
        /// Sets the two FinancialPlans flags of Financials[slot] for one member, with members
        /// mapped as in SetIncome. Both flags pass through Convert.ToBoolean and are written with
        /// no Specified flag.
        /// </summary>
        private void SetFinancialPlans(int loc, ArrayList ary, int member)
        {
            int j = 0;
            foreach (XMLTypes.cXMLObject o in ary)
            {
                switch (member.ToString())
                {
                    case "0":
                        this.petuna.AcctType[loc].CheckForFinancial(0);
                        this.petuna.AcctType[loc].Financials[0].MemberID = 0;
                        this.petuna.AcctType[loc].Financials[0].MemberIDSpecified = true;
                        switch (o.CtrlTagName)
                        {
                            case "IsClientHavePlan":
                                this.petuna.AcctType[loc].Financials[0].FinancialPlans.IsClientHavePlan = Convert.ToBoolean(o.ElementData);
                                break;
                            case "IsGivenCopy":
                                this.petuna.AcctType[loc].Financials[0].FinancialPlans.IsGivenCopy = Convert.ToBoolean(o.ElementData);
                                break;
                        }
                        break;
                    case "2":
                    case "3":
                    case "4":
                        j = member - 1;
                        this.petuna.AcctType[loc].CheckForFinancial(j);
                        this.petuna.AcctType[loc].Financials[j].MemberID = j + 1;
                        this.petuna.AcctType[loc].Financials[j].MemberIDSpecified = true;
                        switch (o.CtrlTagName)
                        {
                            case "IsClientHavePlan":
                                this.petuna.AcctType[loc].Financials[j].FinancialPlans.IsClientHavePlan = Convert.ToBoolean(o.ElementData);
                                break;
                            case "IsGivenCopy":
                                this.petuna.AcctType[loc].Financials[j].FinancialPlans.IsGivenCopy = Convert.ToBoolean(o.ElementData);
                                break;
                        }
                        break;
                }
            }
        }

        /// <summary>
        /// Deletes all Dependent data
        /// </summary>
        public void RemoveAllDependents(string AccountNumber, string AccountID)
        {
            // Clears the dependent lists of every Families slot in the first account whose
            // AccountID matches, counting each list down to 0 as RemoveAllOtherBrokerages does.
            for (int i = 0; i < this.petuna.AcctType.Length; i++)
            {
                if (this.petuna.AcctType[i].AccountID == AccountID)
                {
                    for (int j = 0; j < this.petuna.AcctType[i].Families.Length; j++)
                    {
                        // The null check covers only the Dependent array; DependentInformation
                        // itself is read before it.
                        if (this.petuna.AcctType[i].Families[j].DependentInformation.Dependent != null)
                        {
                            for (int k = this.petuna.AcctType[i].Families[j].DependentInformation.Dependent.Length; k >= 0; k--)
                            {
                                this.petuna.AcctType[i].Families[j].DependentInformation.RemoveDependent(k);
                            }
                        }
                    }
                    // Stops after the first matching account, so later accounts with the same
                    // AccountID keep their dependents.
                    break;
                }
            }
        }

        #endregion
    }
}
