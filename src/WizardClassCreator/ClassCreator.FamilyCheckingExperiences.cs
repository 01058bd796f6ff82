/*
 * Fills one account-type entry, petuna.AcctType[loc], from an ArrayList of cXMLObject items, and
 * clears dependents or outside assets from entries found by AccountID. Each Set method loops over
 * its items, switches on CtrlTagName and writes ElementData, or for the goal and experience names
 * AttrData, into one field of the entry; flag fields go through System.Convert.ToBoolean, and tags
 * that match no case are skipped. The family setters turn a member number into a Families slot and
 * call CheckForFamily before touching that slot. The dependent setter calls CheckForDependent
 * before it writes any dependent fields. All methods read and write the shared petuna object, so
 * its AcctType array must already exist when any of them runs.
 */
using XMLTypes;

namespace WizardClassCreator
{
	/// <summary>
	/// Summary description for ClassCreator.
	/// </summary>
	public partial class ClassCreator
	{
		/// MemberSelect start
		/// <summary>
		/// RemoveAllDependentInformation - This method will remove all dependents.
		/// Accountnumber is not needed but so that it imitates the other 
		/// methods.
		/// </summary>
		/// <param name="AccountNumber">AccountNumber</param>
		/// <param name="AccountID">AccountID</param>
		/// <param name="member">FamilyID</param>
		public void RemoveAllDependents(string AccountNumber, string AccountID, int member)
		{
			// Members 2 to 4 sit in slots 1 to 3, where SetDependentInformation stores them.
			int slot = member == 0 ? 0 : member - 1;
			// Scans every account type and compares AccountID by string value; the loop stops only
			// after a matching family whose Dependent list is not null has been cleared, so a
			// match with a null list or too few families lets the scan go on to later entries.
			for( int i = 0; i < petuna.AcctType.Length; i++ )
			{
				// The length check keeps Families[slot] in range.
				if( petuna.AcctType[i].AccountID == AccountID && petuna.AcctType[i].Families.Length > slot )
				{ 
					// A family with no Dependent array is left alone, since reading its Length
					// would throw a NullReferenceException.
					if( petuna.AcctType[i].Families[slot].DependentInformation.Dependent != null )
					{
						// Counts down from Length to 0 inclusive, so the indexes passed to
						// RemoveDependent run from the end of the list toward the front; with 3
						// dependents the calls get 3, 2, 1 and 0.
						for( int j = petuna.AcctType[i].Families[slot].DependentInformation.Dependent.Length; j >= 0; j-- )
						{
							petuna.AcctType[i].Families[slot].DependentInformation.RemoveDependent( j );
						}
						// Exits the account-type loop, so at most one matching family has its
						// dependents removed per call.
						break;
					}
				}
			}
		}

		/// RemoveDependent()
		/// <summary>
		/// RemoveDependent will remove a single dependent.
		/// </summary>
		/// <param name="AccountNumber">AccountNumber</param>
		/// <param name="AccountID">AccountID</param>
		/// <param name="member">FamilyID</param>
		/// <param name="dependent">Dependent ID</param>
		public void RemoveDependent(string AccountNumber, string AccountID, int member, int dependent)
		{
			// Acts on the first account type whose AccountID matches and then stops.
			for( int i = 0; i < petuna.AcctType.Length; i++ )
			{
				if( petuna.AcctType[i].AccountID == AccountID )
				{
					// member is used as given for the Families index, with no slot remapping and
					// no length check, so a value past the end of Families throws
					// IndexOutOfRangeException.
					petuna.AcctType[i].Families[member].DependentInformation.RemoveDependent( dependent );
					break;
				}
			}
		}

		/// <summary>
		/// SetMaritalInformation This method will set the 
		/// marital information
		/// </summary>
		/// <param name="loc">loc</param>
		/// <param name="ary">ary</param>
		private void SetMaritalInformation( int loc, System.Collections.ArrayList ary, int member )
		{
			// member is fixed for the whole call, so every item takes the same branch of the
			// member switch and writes one field of one family slot.
			foreach( cXMLObject XMLObj in ary )
			{
				// Only member values 0, 2, 3 and 4 have a case; for any other value, 1 included,
				// every item is read and nothing is written.
				switch( member.ToString() )
				{
					case "0":
					{
						// CheckForFamily is called on every item before Families[0] is indexed, so
						// the slot is prepared even on the first item of an empty family list.
						petuna.AcctType[loc].CheckForFamily( 0 );

						// Slot 0 is tagged with MemberID 0 and the Specified flag is set so the ID
						// is marked as present.
						petuna.AcctType[loc].Families[0].MemberID = 0;
						petuna.AcctType[loc].Families[0].MemberIDSpecified = true;

						// Each tag maps to one MaritalInformation field; tax fields go under
						// SSNTaxID and address fields under Address, and any other tag is ignored.
						switch( XMLObj.CtrlTagName )
						{
							case "EmployerName":
								petuna.AcctType[loc].Families[0].MaritalInformation.EmployerName = XMLObj.ElementData;
								break;
							case "MaritalStatus":
								petuna.AcctType[loc].Families[0].MaritalInformation.MaritalStatus = XMLObj.ElementData;
								break;
							case "Name":
								petuna.AcctType[loc].Families[0].MaritalInformation.Name = XMLObj.ElementData;
								break;
							case "TaxType":
								petuna.AcctType[loc].Families[0].MaritalInformation.SSNTaxID.TaxType = XMLObj.ElementData;
								break;
							case "TaxNumber":
								petuna.AcctType[loc].Families[0].MaritalInformation.SSNTaxID.TaxNumber = XMLObj.ElementData;
								break;
							case "DateOfBirth":
								petuna.AcctType[loc].Families[0].MaritalInformation.DateOfBirth = XMLObj.ElementData;
								break;
							case "Is401KParticipant":
								// Convert.ToBoolean accepts "True" or "False" in any letter case,
								// gives false for a null string and throws FormatException for
								// other text.
								petuna.AcctType[loc].Families[0].MaritalInformation.Is401KParticipant = System.Convert.ToBoolean(XMLObj.ElementData);
								break;
							case "Value401K":
								petuna.AcctType[loc].Families[0].MaritalInformation.Value401K = XMLObj.ElementData;
								break;
							case "Addr1":
								petuna.AcctType[loc].Families[0].MaritalInformation.Address.Addr1 = XMLObj.ElementData;
								break;
							case "Addr2":
								petuna.AcctType[loc].Families[0].MaritalInformation.Address.Addr2 = XMLObj.ElementData;
								break;
							case "City":
								petuna.AcctType[loc].Families[0].MaritalInformation.Address.City = XMLObj.ElementData;
								break;
							case "StateCountry":
								petuna.AcctType[loc].Families[0].MaritalInformation.Address.StateCountry = XMLObj.ElementData;
								break;
							case "ZipCode":
								petuna.AcctType[loc].Families[0].MaritalInformation.Address.ZipCode = XMLObj.ElementData;
								break;
							case "Apt":
								petuna.AcctType[loc].Families[0].MaritalInformation.Address.Apt = XMLObj.ElementData;
								break;
							case "CountryOfResidence":
								petuna.AcctType[loc].Families[0].MaritalInformation.Address.CountryOfResidence = XMLObj.ElementData;
								break;
						}
						break;
					}
					case "2":
					case "3":
					case "4":
					{
						// Shifts the member number down one to get the slot; member 4 gives slot 3
						// and member 2 gives slot 1.
						int memberloc = (member - 1);
						petuna.AcctType[loc].CheckForFamily( memberloc );

						// The stored MemberID is the member number again, so slot 3 carries
						// MemberID 4.
						petuna.AcctType[loc].Families[memberloc].MemberID = memberloc + 1;
						petuna.AcctType[loc].Families[memberloc].MemberIDSpecified = true;

						switch( XMLObj.CtrlTagName )
						{
							case "EmployerName":
								petuna.AcctType[loc].Families[memberloc].MaritalInformation.EmployerName = XMLObj.ElementData;
								break;
							case "MaritalStatus":
								petuna.AcctType[loc].Families[memberloc].MaritalInformation.MaritalStatus = XMLObj.ElementData;
								break;
							case "Name":
								petuna.AcctType[loc].Families[memberloc].MaritalInformation.Name = XMLObj.ElementData;
								break;
							case "TaxType":
								petuna.AcctType[loc].Families[memberloc].MaritalInformation.SSNTaxID.TaxType = XMLObj.ElementData;
								break;
							case "TaxNumber":
								petuna.AcctType[loc].Families[memberloc].MaritalInformation.SSNTaxID.TaxNumber = XMLObj.ElementData;
								break;
							case "DateOfBirth":
								petuna.AcctType[loc].Families[memberloc].MaritalInformation.DateOfBirth = XMLObj.ElementData;
								break;
							case "Is401KParticipant":
								petuna.AcctType[loc].Families[memberloc].MaritalInformation.Is401KParticipant = System.Convert.ToBoolean(XMLObj.ElementData);
								break;
							case "Value401K":
								petuna.AcctType[loc].Families[memberloc].MaritalInformation.Value401K = XMLObj.ElementData;
								break;
							case "Addr1":
								petuna.AcctType[loc].Families[memberloc].MaritalInformation.Address.Addr1 = XMLObj.ElementData;
								break;
							case "Addr2":
								petuna.AcctType[loc].Families[memberloc].MaritalInformation.Address.Addr2 = XMLObj.ElementData;
								break;
							case "City":
								petuna.AcctType[loc].Families[memberloc].MaritalInformation.Address.City = XMLObj.ElementData;
								break;
							case "StateCountry":
								petuna.AcctType[loc].Families[memberloc].MaritalInformation.Address.StateCountry = XMLObj.ElementData;
								break;
							case "ZipCode":
								petuna.AcctType[loc].Families[memberloc].MaritalInformation.Address.ZipCode = XMLObj.ElementData;
								break;
							case "Apt":
								petuna.AcctType[loc].Families[memberloc].MaritalInformation.Address.Apt = XMLObj.ElementData;
								break;
							case "CountryOfResidence":
								petuna.AcctType[loc].Families[memberloc].MaritalInformation.Address.CountryOfResidence = XMLObj.ElementData;
								break;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// SetDependentInformation - this method will create a dependents xml object model.
		/// </summary>
		/// <param name="loc">loc</param>
		/// <param name="ary">ary</param>
		private void SetDependentInformation( int loc, System.Collections.ArrayList ary, int member )
		{
			// Declared outside the loop so the chosen slot, the new dependent's index and the
			// allocation flag carry over from one item to the next.
			int memberloc = 0;
			int depLoc = 0;
			// Guards a one-time allocation, so each call adds at most one dependent and all its
			// name, sex and birth fields land in that same entry.
			bool first_time = false;

			foreach( cXMLObject XMLObj in ary )
			{
				// Uses the same member-to-slot mapping as SetMaritalInformation; members other
				// than 0, 2, 3 and 4 write nothing.
				switch( member.ToString() )
				{
					case "0":
					{
						petuna.AcctType[loc].CheckForFamily( 0 );

						petuna.AcctType[loc].Families[0].MemberID = 0;
						petuna.AcctType[loc].Families[0].MemberIDSpecified = true;
						// The first item that is not NumberOfDependents triggers the allocation; a
						// list holding only NumberOfDependents items adds no dependent at all.
						if( !first_time && XMLObj.CtrlTagName != "NumberOfDependents" )
						{
							// The new index is the current length, so the dependent goes after the
							// existing ones; a family with 2 dependents gets its new fields in
							// Dependent[2]. Dependent must not be null here, because its Length is
							// read.
							depLoc = petuna.AcctType[loc].Families[0].DependentInformation.Dependent.Length;
							// CheckForDependent is called with the new index before any
							// Dependent[depLoc] write below.
							petuna.AcctType[loc].Families[0].DependentInformation.CheckForDependent( depLoc );
							first_time = true;
						}
						switch( XMLObj.CtrlTagName )
						{
							case "NumberOfDependents":
								// The count is stored as the text it arrived as and is not checked
								// against the number of Dependent entries.
								petuna.AcctType[loc].Families[0].DependentInformation.NumberOfDependents = XMLObj.ElementData;
								break;
							case "FirstName":
								petuna.AcctType[loc].Families[0].DependentInformation.Dependent[depLoc].FirstName = XMLObj.ElementData;
								break;
							case "LastName":
								petuna.AcctType[loc].Families[0].DependentInformation.Dependent[depLoc].LastName = XMLObj.ElementData;
								break;
							case "MiddleName":
								petuna.AcctType[loc].Families[0].DependentInformation.Dependent[depLoc].MiddleName = XMLObj.ElementData;
								break;
							case "Suffix":
								petuna.AcctType[loc].Families[0].DependentInformation.Dependent[depLoc].Suffix = XMLObj.ElementData;
								break;
							case "Male":
								// Male and Female are separate flags, each set only by its own
								// tag, so both or neither can end up true.
								petuna.AcctType[loc].Families[0].DependentInformation.Dependent[depLoc].Male = System.Convert.ToBoolean( XMLObj.ElementData );
								break;
							case "Female":
								petuna.AcctType[loc].Families[0].DependentInformation.Dependent[depLoc].Female = System.Convert.ToBoolean( XMLObj.ElementData );
								break;
							case "DateOfBirth":
								petuna.AcctType[loc].Families[0].DependentInformation.Dependent[depLoc].DateOfBirth = XMLObj.ElementData;
								break;
							default:
								break;
						}
						break;

					}
					case "2":
					case "3":
					case "4":
					{
						// Example: member 3 gives memberloc 2, and the family in that slot gets
						// MemberID 3 below.
						memberloc = (member - 1);
						petuna.AcctType[loc].CheckForFamily( memberloc );

						petuna.AcctType[loc].Families[memberloc].MemberID = memberloc + 1;
						petuna.AcctType[loc].Families[memberloc].MemberIDSpecified = true;
						// Same one-time allocation as the member 0 branch, applied to this slot's
						// dependent list.
						if( !first_time && XMLObj.CtrlTagName != "NumberOfDependents" )
						{
							depLoc = petuna.AcctType[loc].Families[memberloc].DependentInformation.Dependent.Length;
							petuna.AcctType[loc].Families[memberloc].DependentInformation.CheckForDependent( depLoc );
							first_time = true;
						}
						switch( XMLObj.CtrlTagName )
						{
							case "NumberOfDependents":
								petuna.AcctType[loc].Families[memberloc].DependentInformation.NumberOfDependents = XMLObj.ElementData;
								break;
							case "FirstName":
								petuna.AcctType[loc].Families[memberloc].DependentInformation.Dependent[depLoc].FirstName = XMLObj.ElementData;
								break;
							case "LastName":
								petuna.AcctType[loc].Families[memberloc].DependentInformation.Dependent[depLoc].LastName = XMLObj.ElementData;
								break;
							case "MiddleName":
								petuna.AcctType[loc].Families[memberloc].DependentInformation.Dependent[depLoc].MiddleName = XMLObj.ElementData;
								break;
							case "Suffix":
								petuna.AcctType[loc].Families[memberloc].DependentInformation.Dependent[depLoc].Suffix = XMLObj.ElementData;
								break;
							case "Male":
								petuna.AcctType[loc].Families[memberloc].DependentInformation.Dependent[depLoc].Male = System.Convert.ToBoolean( XMLObj.ElementData );
								break;
							case "Female":
								petuna.AcctType[loc].Families[memberloc].DependentInformation.Dependent[depLoc].Female = System.Convert.ToBoolean( XMLObj.ElementData );
								break;
							case "DateOfBirth":
								petuna.AcctType[loc].Families[memberloc].DependentInformation.Dependent[depLoc].DateOfBirth = XMLObj.ElementData;
								break;
							default:
								break;
						}
						break;
					}
				}
			}
		}


		/// <summary>
		/// SetMoneyMarketInformation - This method sets Money Market information
		/// </summary>
		/// <param name="loc">loc</param>
		/// <param name="ary">ary</param>
		private void SetMoneyMarketInformation( int loc, System.Collections.ArrayList ary)
		{
			// Writes only the three money market fields under Checking; other tags in the list are
			// skipped.
			foreach( cXMLObject XMLObj in ary )
			{
				switch(XMLObj.CtrlTagName)
				{
					case "FundSymbol":
						petuna.AcctType[loc].Checking.MoneyMarketInformation.FundSymbol = XMLObj.ElementData;
						break;
					case "FundName":
						petuna.AcctType[loc].Checking.MoneyMarketInformation.FundName = XMLObj.ElementData;
						break;
					case "IsAccountSweep":
						// Converted the same way as the other flags, so text other than true or
						// false in any case throws.
						petuna.AcctType[loc].Checking.MoneyMarketInformation.IsAccountSweep	
							= System.Convert.ToBoolean( XMLObj.ElementData );
						break;
				}
			}
		}

		/// <summary>
		/// SetCheckWriting - this method will create a CheckWriting xml object model.
		/// </summary>
		/// <param name="loc">loc</param>
		/// <param name="ary">ary</param> 
		private void SetCheckWriting( int loc, System.Collections.ArrayList ary )
		{
			// Names and address lines are split between CheckingAddress and ShippingAddress by tag
			// prefix; the remaining tags set fields directly on CheckWriting.
			foreach( cXMLObject XMLObj in ary )
			{
				switch( XMLObj.CtrlTagName )
				{
					case "CheckingPrimaryName":
						petuna.AcctType[loc].Checking.CheckWriting.CheckingAddress.CheckingPrimaryName = XMLObj.ElementData;
						break;
					case "CheckingSecondaryName":
						petuna.AcctType[loc].Checking.CheckWriting.CheckingAddress.CheckingSecondaryName = XMLObj.ElementData;
						break;
					case "CheckingAddress1":
						petuna.AcctType[loc].Checking.CheckWriting.CheckingAddress.CheckingAddress1 = XMLObj.ElementData;
						break;
					case "CheckingZipCode":
						petuna.AcctType[loc].Checking.CheckWriting.CheckingAddress.CheckingZipCode = XMLObj.ElementData;
						break;
					case "CheckingCity":
						petuna.AcctType[loc].Checking.CheckWriting.CheckingAddress.CheckingCity = XMLObj.ElementData;
						break;
					case "CheckingState":
						petuna.AcctType[loc].Checking.CheckWriting.CheckingAddress.CheckingState = XMLObj.ElementData;
						break;
					case "ShippingPrimaryName":
						petuna.AcctType[loc].Checking.CheckWriting.ShippingAddress.ShippingPrimaryName = XMLObj.ElementData;
						break;
					case "ShippingSecondaryName":
						petuna.AcctType[loc].Checking.CheckWriting.ShippingAddress.ShippingSecondaryName = XMLObj.ElementData;
						break;
					case "ShippingAddress1":
						petuna.AcctType[loc].Checking.CheckWriting.ShippingAddress.ShippingAddress1 = XMLObj.ElementData;
						break;
					case "ShippingZipCode":
						petuna.AcctType[loc].Checking.CheckWriting.ShippingAddress.ShippingZipCode = XMLObj.ElementData;
						break;
					case "ShippingCity":
						petuna.AcctType[loc].Checking.CheckWriting.ShippingAddress.ShippingCity = XMLObj.ElementData;
						break;
					case "ShippingState":
						petuna.AcctType[loc].Checking.CheckWriting.ShippingAddress.ShippingState = XMLObj.ElementData;
						break;
					case "IsPrintOnCheck":
						// The Specified flag copies the parsed value, so "true" sets both to true
						// and "false" leaves both false.
						petuna.AcctType[loc].Checking.CheckWriting.IsPrintOnCheck = System.Convert.ToBoolean(XMLObj.ElementData);
						petuna.AcctType[loc].Checking.CheckWriting.IsPrintOnCheckSpecified = petuna.AcctType[loc].Checking.CheckWriting.IsPrintOnCheck;
						break;
					case "YearsAtAddress":
						// Years are stored as the raw text and are not parsed into numbers.
						petuna.AcctType[loc].Checking.CheckWriting.YearsAtAddress = XMLObj.ElementData;
						break;
					case "YearsAtEmployer":
						petuna.AcctType[loc].Checking.CheckWriting.YearsAtEmployer = XMLObj.ElementData;
						break;
					case "IsWantingMargin":
						petuna.AcctType[loc].Checking.CheckWriting.IsWantingMargin = System.Convert.ToBoolean(XMLObj.ElementData);
						// Same pairing as IsPrintOnCheck: IsWantingMarginSpecified is true only
						// when the margin flag is true.
						petuna.AcctType[loc].Checking.CheckWriting.IsWantingMarginSpecified = petuna.AcctType[loc].Checking.CheckWriting.IsWantingMargin;
						break;
					case "PrimaryMothersMaidenName":
						petuna.AcctType[loc].Checking.CheckWriting.PrimaryMothersMaidenName = XMLObj.ElementData;
						break;
					case "SecondaryMothersMaidenName":
						petuna.AcctType[loc].Checking.CheckWriting.SecondaryMothersMaidenName = XMLObj.ElementData;
						break;
				}
			}
		}

		/// <summary>
		/// SetInvestmentGoals - this method will create an InvestmentGoals xml object model.
		/// </summary>
		/// <param name="loc">loc</param>
		/// <param name="ary">ary</param>
		private void SetInvestmentGoals( int loc, System.Collections.ArrayList ary )
		{
			// Reassigned on every item, so each field write uses the index returned for that
			// item's own attribute value.
			int location = 0;
			foreach( cXMLObject XMLObj in ary )
			{
				// AddGoal is called for every item, even one whose tag matches no case, and its
				// returned index chooses the InvestmentGoals entry that the field below goes to.
				location = petuna.AcctType[loc].Experiences.AddGoal( XMLObj.AttrData );
				switch( XMLObj.CtrlTagName )
				{
					case "Description":
						petuna.AcctType[loc].Experiences.InvestmentGoals[location].Description = XMLObj.ElementData;
						break;
					case "IsType":
						petuna.AcctType[loc].Experiences.InvestmentGoals[location].IsType = System.Convert.ToBoolean(XMLObj.ElementData);
						break;
					case "TimeFrame":
						petuna.AcctType[loc].Experiences.InvestmentGoals[location].TimeFrame = XMLObj.ElementData;
						break;
					case "Name":
						// Name takes AttrData, the same value just passed to AddGoal, not
						// ElementData.
						petuna.AcctType[loc].Experiences.InvestmentGoals[location].Name = XMLObj.AttrData;
						break;
				}
			}
		}

		/// <summary>
		/// SetInvestmentExperience - this method will create an InvestmentExperience xml object model.
		/// </summary>
		/// <param name="loc">loc</param>
		/// <param name="ary">ary</param>
		private void SetInvestmentExperience( int loc, System.Collections.ArrayList ary )
		{
			int location = 0;
			foreach( cXMLObject XMLObj in ary )
			{
				// Works like SetInvestmentGoals: AddExperience gets each item's attribute value
				// and returns the InvestmentExperience index to write into.
				location = petuna.AcctType[loc].Experiences.AddExperience( XMLObj.AttrData );
				switch( XMLObj.CtrlTagName )
				{
					case "Description":
						petuna.AcctType[loc].Experiences.InvestmentExperience[location].Description = XMLObj.ElementData;
						break;
					case "IsType":
						petuna.AcctType[loc].Experiences.InvestmentExperience[location].IsType = System.Convert.ToBoolean(XMLObj.ElementData);
						break;
					case "TimeFrame":
						petuna.AcctType[loc].Experiences.InvestmentExperience[location].TimeFrame = XMLObj.ElementData;
						break;
					case "Name":
						// As with goals, the experience name comes from AttrData rather than
						// ElementData.
						petuna.AcctType[loc].Experiences.InvestmentExperience[location].Name = XMLObj.AttrData;
						break;
				}
			}
		}

		/// <summary>
		/// SetBrokerTradeDiscretion - this method will create a BrokerTradeDiscretion xml object model.
		/// </summary>
		/// <param name="loc">loc</param>
		/// <param name="ary">ary</param>
		private void SetBrokerTradeDiscretion( int loc, System.Collections.ArrayList ary )
		{
			// Four flags and one text description under Experiences.BrokerTradeDiscretion; only
			// the description is stored without conversion.
			foreach( cXMLObject XMLObj in ary )
			{
				switch( XMLObj.CtrlTagName )
				{
					case "IsBrokerDiscretion":
						petuna.AcctType[loc].Experiences.BrokerTradeDiscretion.IsBrokerDiscretion = System.Convert.ToBoolean(XMLObj.ElementData);
						break;
					case "IsCustomerPreference":
						petuna.AcctType[loc].Experiences.BrokerTradeDiscretion.IsCustomerPreference = System.Convert.ToBoolean(XMLObj.ElementData);
						break;
					case "IsCustomerTravels":
						petuna.AcctType[loc].Experiences.BrokerTradeDiscretion.IsCustomerTravels = System.Convert.ToBoolean(XMLObj.ElementData);
						break;
					case "IsOther":
						petuna.AcctType[loc].Experiences.BrokerTradeDiscretion.IsOther = System.Convert.ToBoolean(XMLObj.ElementData);
						break;
					case "Description":
						petuna.AcctType[loc].Experiences.BrokerTradeDiscretion.Description = XMLObj.ElementData;
						break;
				}
			}
		}

		/// <summary>
		/// SetThirdPartyTradeAuth - this method will create a ThirdPartyTradeAuth xml object model.
		/// </summary>
		/// <param name="loc">loc</param>
		/// <param name="ary">ary</param>
		private void SetThirdPartyTradeAuth( int loc, System.Collections.ArrayList ary )
		{
			// The authorization flag is converted to bool, and the name is stored as text.
			foreach( cXMLObject XMLObj in ary )
			{
				switch( XMLObj.CtrlTagName )
				{
					case "IsThirdPartyTradeAuth":
						petuna.AcctType[loc].Experiences.ThirdPartyTradeAuth.IsThirdPartyTradeAuth = System.Convert.ToBoolean(XMLObj.ElementData);
						break;
					case "Name":
						petuna.AcctType[loc].Experiences.ThirdPartyTradeAuth.Name = XMLObj.ElementData;
						break;
				}
			}
		}

		/// <summary>
		/// SetPermissibleTransactions - this method will create a PermissibleTransactions xml object model.
		/// </summary>
		/// <param name="loc">loc</param>
		/// <param name="ary">ary</param>
		private void SetPermissibleTransactions(int loc,  System.Collections.ArrayList ary )
		{
			// Each of the eleven tags sets one bool on Transactions; a tag that appears twice
			// leaves the last value, and a missing tag leaves its field unchanged.
			foreach( cXMLObject XMLObj in ary )
			{
				switch( XMLObj.CtrlTagName )
				{
					case "IsCorpEquity":
						petuna.AcctType[loc].Transactions.IsCorpEquity = System.Convert.ToBoolean(XMLObj.ElementData);
						break;
					case "IsCorpDebt":
						petuna.AcctType[loc].Transactions.IsCorpDebt = System.Convert.ToBoolean(XMLObj.ElementData);
						break;
					case "IsGovSecurities":
						petuna.AcctType[loc].Transactions.IsGovSecurities = System.Convert.ToBoolean(XMLObj.ElementData);
						break;
					case "IsAgencySecurities":
						petuna.AcctType[loc].Transactions.IsAgencySecurities = System.Convert.ToBoolean(XMLObj.ElementData);
						break;
					case "IsMuni":
						petuna.AcctType[loc].Transactions.IsMuni = System.Convert.ToBoolean(XMLObj.ElementData);
						break;
					case "IsPhysicalCommodities":
						petuna.AcctType[loc].Transactions.IsPhysicalCommodities = System.Convert.ToBoolean(XMLObj.ElementData);
						break;
					case "IsCommodityOptions":
						petuna.AcctType[loc].Transactions.IsCommodityOptions = System.Convert.ToBoolean(XMLObj.ElementData);
						break;
					case "IsCommodityFutures":
						petuna.AcctType[loc].Transactions.IsCommodityFutures = System.Convert.ToBoolean(XMLObj.ElementData);
						break;
					case "IsMargin":
						petuna.AcctType[loc].Transactions.IsMargin = System.Convert.ToBoolean(XMLObj.ElementData);
						break;
					case "IsShortSell":
						petuna.AcctType[loc].Transactions.IsShortSell = System.Convert.ToBoolean(XMLObj.ElementData);
						break;
					case "IsSecurityOptions":
						petuna.AcctType[loc].Transactions.IsSecurityOptions = System.Convert.ToBoolean(XMLObj.ElementData);
						break;
				}
			}
		}

		/// <summary>
		/// RemoveAllAssetInformation - This method will remove all assets.
		/// Accountnumber is not needed but so that it imitates the other 
		/// methods.
		/// </summary>
		/// <param name="AccountNumber">AccountNumber</param>
		/// <param name="AccountID">AccountID</param>
		public void RemoveAllAssets(string AccountNumber, string AccountID)
		{
			// Only the first account type with a matching AccountID is cleared.
			for( int i = 0; i < petuna.AcctType.Length; i++ )
			{
				if( petuna.AcctType[i].AccountID == AccountID )
				{
					// Walks every OutsideAssets entry of that account type, so assets are removed
					// for all members at once.
					for( int k = 0; k < petuna.AcctType[i].OutsideAssets.Length; k++ )
					{
						// Entries whose Asset array is null are skipped, since their Length cannot
						// be read.
						if( petuna.AcctType[i].OutsideAssets[k].Assets.Asset != null )
						{
							// Counts down from Length to 0 inclusive, the same order
							// RemoveAllDependents uses; 2 assets give calls with 2, 1 and 0.
							for( int j = petuna.AcctType[i].OutsideAssets[k].Assets.Asset.Length; j >= 0; j-- )
							{
								petuna.AcctType[i].OutsideAssets[k].Assets.RemoveAsset( j );
							}
						}
					}
					// Stops after the first match whether or not any asset was removed.
					break;
				}
			}
		}
		/// <summary>
		/// RemoveAllAssets - This method will remove all assets.
		/// Accountnumber is not needed but so that it imitates the other 
		/// methods.
		/// </summary>
		/// <param name="AccountNumber">AccountNumber</param>
		/// <param name="AccountID">AccountID</param>
		/// <param name="member">FamilyID</param>
		private void RemoveAllAssets( string AccountNumber, string AccountID, int member )
		{
			// Clears the assets of one OutsideAssets entry, chosen by member, on a matching
			// account type.
			for( int i = 0; i < petuna.AcctType.Length; i++ )
			{
				if( petuna.AcctType[i].AccountID == AccountID )
				{ 
					// member is used directly as the OutsideAssets index, with no slot shift:
					// member 0 means entry 0 and member 2 means entry 2. The length check keeps
					// the index in range.
					if( petuna.AcctType[i].OutsideAssets.Length > member )
					{
						if( petuna.AcctType[i].OutsideAssets[member].Assets.Asset != null )
						{
							for( int j = petuna.AcctType[i].OutsideAssets[member].Assets.Asset.Length; j >= 0; j-- )
							{
								petuna.AcctType[i].OutsideAssets[member].Assets.RemoveAsset( j );
							}
							// The loop ends only when the chosen entry had a non-null Asset list;
							// otherwise the scan goes on to later account types with the same ID.
							break;
						}
					}
				}
			}
		}
		/// MemberSelect end
	}
}
