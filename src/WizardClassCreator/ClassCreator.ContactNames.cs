/*
 * Copies tagged values from an ArrayList of XMLTypes.cXMLObject items into the account model at
 * petuna.AcctType[loc]; each item's CtrlTagName picks the field and its ElementData is stored
 * there as given. For contacts and holder names, member 0 targets the primary record and higher
 * values target slot member - 1. Beneficiaries and associates use member itself as the slot, in
 * the same Names.Items array that holds the SpouseHolderName slots. Before writing, each Set
 * method calls CheckForContact or CheckForItem on the slot and stamps MemberID and
 * MemberIDSpecified on it. The public Remove methods find accounts by AccountID and hand deletion
 * to the account's Names object.
 */
using System.Collections;

namespace WizardClassCreator
{
	public partial class ClassCreator
	{
		#region Account Base

		/// <summary>
		/// Writes the contact's physical address fields. Member 0 fills Contacts[0] with MemberID
		/// 0, and members 2, 3 and 4 fill Contacts[member - 1]; in both cases MemberID ends up
		/// equal to member. Member 1, negative values and values above 4 match no case, so nothing
		/// is written. An empty ary writes nothing and makes no CheckForContact call.
		/// </summary>
		private void SetPhysicalAddressInformation(int loc, ArrayList ary, int member)
		{
			int position = 0;
			foreach (XMLTypes.cXMLObject obj in ary)
			{
				// member is compared as its decimal string, and the switch sits inside the loop,
				// so the slot check and MemberID stamp are repeated for every item rather than
				// once per call.
				switch (member.ToString())
				{
					case "0":
					{
						// CheckForContact runs before Contacts[0] is dereferenced; keep it ahead
						// of the assignments that follow.
						petuna.AcctType[loc].CheckForContact(0);
						petuna.AcctType[loc].Contacts[0].MemberID = 0;
						petuna.AcctType[loc].Contacts[0].MemberIDSpecified = true;
						// A tag other than the five address names leaves the address untouched,
						// but the contact's MemberID has already been set by then.
						switch (obj.CtrlTagName)
						{
							case "StreetAddr1":
							{
								petuna.AcctType[loc].Contacts[0].PhysicalAddress.StreetAddr1 = obj.ElementData;
								break;
							}
							case "StreetAddr2":
							{
								petuna.AcctType[loc].Contacts[0].PhysicalAddress.StreetAddr2 = obj.ElementData;
								break;
							}
							case "City":
							{
								petuna.AcctType[loc].Contacts[0].PhysicalAddress.City = obj.ElementData;
								break;
							}
							case "StateCountry":
							{
								petuna.AcctType[loc].Contacts[0].PhysicalAddress.StateCountry = obj.ElementData;
								break;
							}
							case "ZipCode":
							{
								petuna.AcctType[loc].Contacts[0].PhysicalAddress.ZipCode = obj.ElementData;
								break;
							}
						}
						break;
					}
					case "2":
					case "3":
					case "4":
					{
						// Worked case: member 4 gives position 3, so Contacts[3] is filled and its
						// MemberID is set to 4.
						position = member - 1;
						petuna.AcctType[loc].CheckForContact(position);
						petuna.AcctType[loc].Contacts[position].MemberID = position + 1;
						petuna.AcctType[loc].Contacts[position].MemberIDSpecified = true;
						switch (obj.CtrlTagName)
						{
							case "StreetAddr1":
							{
								petuna.AcctType[loc].Contacts[position].PhysicalAddress.StreetAddr1 = obj.ElementData;
								break;
							}
							case "StreetAddr2":
							{
								petuna.AcctType[loc].Contacts[position].PhysicalAddress.StreetAddr2 = obj.ElementData;
								break;
							}
							case "City":
							{
								petuna.AcctType[loc].Contacts[position].PhysicalAddress.City = obj.ElementData;
								break;
							}
							case "StateCountry":
							{
								petuna.AcctType[loc].Contacts[position].PhysicalAddress.StateCountry = obj.ElementData;
								break;
							}
							case "ZipCode":
							{
								petuna.AcctType[loc].Contacts[position].PhysicalAddress.ZipCode = obj.ElementData;
								break;
							}
						}
						break;
					}
				}
			}
		}


		/// <summary>
		/// Uses the same member mapping as SetPhysicalAddressInformation, but fills
		/// EmailAddresses.Primary and Secondary from the tags "Primary" and "Secondary". Member 1
		/// and values outside 0, 2, 3 and 4 write nothing.
		/// </summary>
		private void SetEmailAddresses(int loc, ArrayList ary, int member)
		{
			int position = 0;
			foreach (XMLTypes.cXMLObject obj in ary)
			{
				switch (member.ToString())
				{
					case "0":
					{
						petuna.AcctType[loc].CheckForContact(0);
						petuna.AcctType[loc].Contacts[0].MemberID = 0;
						petuna.AcctType[loc].Contacts[0].MemberIDSpecified = true;
						switch (obj.CtrlTagName)
						{
							case "Primary":
							{
								petuna.AcctType[loc].Contacts[0].EmailAddresses.Primary = obj.ElementData;
								break;
							}
							case "Secondary":
							{
								petuna.AcctType[loc].Contacts[0].EmailAddresses.Secondary = obj.ElementData;
								break;
							}
						}
						break;
					}
					// These cases match SetPhysicalAddressInformation: member 2 writes Contacts[1]
					// with MemberID 2.
					case "2":
					case "3":
					case "4":
					{
						position = member - 1;
						petuna.AcctType[loc].CheckForContact(position);
						petuna.AcctType[loc].Contacts[position].MemberID = position + 1;
						petuna.AcctType[loc].Contacts[position].MemberIDSpecified = true;
						switch (obj.CtrlTagName)
						{
							case "Primary":
							{
								petuna.AcctType[loc].Contacts[position].EmailAddresses.Primary = obj.ElementData;
								break;
							}
							case "Secondary":
							{
								petuna.AcctType[loc].Contacts[position].EmailAddresses.Secondary = obj.ElementData;
								break;
							}
						}
						break;
					}
				}
			}
		}
		#endregion

		#region Names
		/// <summary>
		/// Fills name parts for the account's holders. Member 0 writes PrimaryName, and members 1
		/// to 4 write the SpouseHolderName at Names.Items[member - 1]; for example, member 1 writes
		/// Items[0] with MemberID 1. Unlike the contact methods, member 1 is handled here. Any
		/// other member value, or an empty ary, changes nothing.
		/// </summary>
		private void SetNamesName(int loc, ArrayList ary, int member)
		{
			int position = 0;
			foreach (XMLTypes.cXMLObject obj in ary)
			{
				switch (member.ToString())
				{
					case "0":
					{
						// PrimaryName is reached directly with no slot check, unlike the numbered
						// holders below.
						petuna.AcctType[loc].Names.PrimaryName.MemberID = member;
						petuna.AcctType[loc].Names.PrimaryName.MemberIDSpecified = true;
						switch (obj.CtrlTagName)
						{
							case "FirstName":
							{
								petuna.AcctType[loc].Names.PrimaryName.Name.FirstName = obj.ElementData;
								break;
							}
							case "MiddleInitial":
							{
								petuna.AcctType[loc].Names.PrimaryName.Name.MiddleInitial = obj.ElementData;
								break;
							}
							case "LastName":
							{
								petuna.AcctType[loc].Names.PrimaryName.Name.LastName = obj.ElementData;
								break;
							}
							case "Suffix":
							{
								petuna.AcctType[loc].Names.PrimaryName.Name.Suffix = obj.ElementData;
								break;
							}
						}
						break;
					}
					case "1":
					case "2":
					case "3":
					case "4":
					{
						// Worked case: member 3 gives position 2, so Items[2] is filled and its
						// MemberID is set to 3.
						position = member - 1;
						// CheckForItem gets the type name and the slot, and must run before the
						// casts below. A cast throws InvalidCastException if the object at
						// Items[position] is not a SpouseHolderName.
						petuna.AcctType[loc].Names.CheckForItem("SpouseHolderName", position);
						((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).MemberID = member;
						((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).MemberIDSpecified = true;
						// Only the four name-part tags are recognised; others leave the name
						// unchanged after the MemberID stamp.
						switch (obj.CtrlTagName)
						{
							case "FirstName":
							{
								((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).Name.FirstName = obj.ElementData;
								break;
							}
							case "MiddleInitial":
							{
								((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).Name.MiddleInitial = obj.ElementData;
								break;
							}
							case "LastName":
							{
								((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).Name.LastName = obj.ElementData;
								break;
							}
							case "Suffix":
							{
								((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).Name.Suffix = obj.ElementData;
								break;
							}
						}
						break;
					}
				}
			}
		}


		/// <summary>
		/// Fills the Address block of PrimaryName (member 0) or of the SpouseHolderName at
		/// Items[member - 1] (members 1 to 4). It recognises seven tags; note that they are Addr1
		/// and Addr2 here, not StreetAddr1 and StreetAddr2 as on contacts.
		/// </summary>
		private void SetNamesAddressInformation(int loc, ArrayList ary, int member)
		{
			int position = 0;
			foreach (XMLTypes.cXMLObject obj in ary)
			{
				switch (member.ToString())
				{
					case "0":
					{
						petuna.AcctType[loc].Names.PrimaryName.MemberID = member;
						petuna.AcctType[loc].Names.PrimaryName.MemberIDSpecified = true;
						switch (obj.CtrlTagName)
						{
							#region switch addr
							case "Addr1":
							{
								petuna.AcctType[loc].Names.PrimaryName.Address.Addr1 = obj.ElementData;
								break;
							}
							case "Addr2":
							{
								petuna.AcctType[loc].Names.PrimaryName.Address.Addr2 = obj.ElementData;
								break;
							}
							case "City":
							{
								petuna.AcctType[loc].Names.PrimaryName.Address.City = obj.ElementData;
								break;
							}
							case "StateCountry":
							{
								petuna.AcctType[loc].Names.PrimaryName.Address.StateCountry = obj.ElementData;
								break;
							}
							case "ZipCode":
							{
								petuna.AcctType[loc].Names.PrimaryName.Address.ZipCode = obj.ElementData;
								break;
							}
							case "Apt":
							{
								petuna.AcctType[loc].Names.PrimaryName.Address.Apt = obj.ElementData;
								break;
							}
							case "CountryOfResidence":
							{
								petuna.AcctType[loc].Names.PrimaryName.Address.CountryOfResidence = obj.ElementData;
								break;
							}
							#endregion
						}
						break;
					}
					case "1":
					case "2":
					case "3":
					case "4":
					{
						position = member - 1;
						// This is the same slot preparation as in SetNamesName, so a name and an
						// address sent for the same member land on one SpouseHolderName object.
						petuna.AcctType[loc].Names.CheckForItem("SpouseHolderName", position);
						((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).MemberID = member;
						((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).MemberIDSpecified = true;
						switch (obj.CtrlTagName)
						{
							#region switch addr
							case "Addr1":
							{
								((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).Address.Addr1 = obj.ElementData;
								break;
							}
							case "Addr2":
							{
								((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).Address.Addr2 = obj.ElementData;
								break;
							}
							case "City":
							{
								((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).Address.City = obj.ElementData;
								break;
							}
							case "StateCountry":
							{
								((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).Address.StateCountry = obj.ElementData;
								break;
							}
							case "ZipCode":
							{
								((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).Address.ZipCode = obj.ElementData;
								break;
							}
							case "Apt":
							{
								((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).Address.Apt = obj.ElementData;
								break;
							}
							case "CountryOfResidence":
							{
								((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).Address.CountryOfResidence = obj.ElementData;
								break;
							}
							#endregion
						}
						break;
					}
				}
			}
		}


		/// <summary>
		/// Fills extra holder data whose accepted tags depend on the target. PrimaryName takes
		/// CountryOfCitizenship, DateOfBirth, CostBasis, ShortName1 and ShortName2. A
		/// SpouseHolderName takes CountryOfCitizenship, DateOfBirth, TaxType and TaxNumber. A tag
		/// outside the target's set is skipped; for example, CostBasis sent with member 2 is
		/// dropped.
		/// </summary>
		private void SetNamesAdditionalInformation(int loc, ArrayList ary, int member)
		{
			int position = 0;
			foreach (XMLTypes.cXMLObject obj in ary)
			{
				switch (member.ToString())
				{
					case "0":
					{
						petuna.AcctType[loc].Names.PrimaryName.MemberID = member;
						petuna.AcctType[loc].Names.PrimaryName.MemberIDSpecified = true;
						switch (obj.CtrlTagName)
						{
							#region switch acct
							// The primary branch has no TaxType or TaxNumber case, so tax data
							// sent for member 0 is ignored here.
							case "CountryOfCitizenship":
							{
								petuna.AcctType[loc].Names.PrimaryName.CountryOfCitizenship = obj.ElementData;
								break;
							}
							case "DateOfBirth":
							{
								petuna.AcctType[loc].Names.PrimaryName.DateOfBirth = obj.ElementData;
								break;
							}
							case "CostBasis":
							{
								petuna.AcctType[loc].Names.PrimaryName.CostBasis = obj.ElementData;
								break;
							}
							case "ShortName1":
							{
								petuna.AcctType[loc].Names.PrimaryName.ShortName1 = obj.ElementData;
								break;
							}
							case "ShortName2":
							{
								petuna.AcctType[loc].Names.PrimaryName.ShortName2 = obj.ElementData;
								break;
							}
							#endregion
						}
						break;
					}
					case "1":
					case "2":
					case "3":
					case "4":
					{
						position = member - 1;
						petuna.AcctType[loc].Names.CheckForItem("SpouseHolderName", position);
						((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).MemberID = member;
						((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).MemberIDSpecified = true;
						switch (obj.CtrlTagName)
						{
							#region add
							case "CountryOfCitizenship":
							{
								((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).CountryOfCitizenship = obj.ElementData;
								break;
							}
							case "DateOfBirth":
							{
								((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).DateOfBirth = obj.ElementData;
								break;
							}
							// TaxType and TaxNumber are written into the holder's SSNTaxID
							// sub-object rather than onto the holder itself.
							case "TaxType":
							{
								((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).SSNTaxID.TaxType = obj.ElementData;
								break;
							}
							case "TaxNumber":
							{
								((WizardXMLBinary.SpouseHolderName)petuna.AcctType[loc].Names.Items[position]).SSNTaxID.TaxNumber = obj.ElementData;
								break;
							}
							#endregion
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Finds accounts by AccountID only and calls Names.RemoveBeneficiary for each index,
		/// counting down to 0. Accounts whose Items is null or empty are skipped and the search
		/// goes on. The first matching account that has items is the only one processed. Which
		/// entries actually go depends on Names.RemoveBeneficiary, since it is called for every
		/// index whatever type sits there.
		/// </summary>
		public void RemoveAllBeneficiaries(string AccountNumber, string AccountID, int member)
		{
			// AccountID is compared with string ==, which is ordinal value equality; a null
			// AccountID matches only accounts whose AccountID is null.
			for (int i=0; i<petuna.AcctType.Length; i++)
			{
				if (petuna.AcctType[i].AccountID == AccountID)
				{
					if (petuna.AcctType[i].Names.Items != null)
					{
						if (petuna.AcctType[i].Names.Items.Length > 0)
						{
							// Indices are visited from the top down, so each call is made against
							// the array as it stands after the higher-index calls.
							for (int j=petuna.AcctType[i].Names.Items.Length; j>=0; j--)
							{
								petuna.AcctType[i].Names.RemoveBeneficiary(j);
							}
							// This break leaves the account loop as well as the index loop, so
							// later accounts with the same AccountID keep their beneficiaries.
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Unlike RemoveAllBeneficiaries, this does not stop at the first match: every account with
		/// the given AccountID gets RemoveBeneficiary(beneficiary).
		/// </summary>
		public void RemoveBeneficiary(string AccountNumber, string AccountID, int member, int beneficiary)
		{
			for (int i=0; i<petuna.AcctType.Length; i++)
			{
				if (petuna.AcctType[i].AccountID == AccountID)
				{
					petuna.AcctType[i].Names.RemoveBeneficiary(beneficiary);
				}
			}
		}

		/// <summary>
		/// Fills one BeneficiaryName at Names.Items[member], with no minus-one offset. Tag names
		/// are turned into codes 0 to 16 through a Hashtable, and the switch on the code picks the
		/// field. The table is rebuilt on every call, and its keys are compared case-sensitively,
		/// so "firstname" finds no entry and is skipped.
		/// </summary>
		private void SetNamesBeneficiary(int loc, ArrayList ary, int member)
		{
			Hashtable h = new Hashtable(34, 0.5f); 
			h.Add("FirstName", 0);
			h.Add("MiddleInitial", 1);
			h.Add("LastName", 2);
			h.Add("Suffix", 3);
			h.Add("Addr1", 4);
			h.Add("Addr2", 5);
			h.Add("City", 6);
			h.Add("StateCountry", 7);
			h.Add("ZipCode", 8);
			h.Add("Apt", 9);
			h.Add("CountryOfResidence", 10);
			h.Add("TaxType", 11);
			h.Add("TaxNumber", 12);
			h.Add("DateOfBirth", 13);
			h.Add("Relationship", 14);
			h.Add("TypeOfBeneficiary", 15);
			h.Add("SharePercentage", 16);
			int position;
			// Each item is handled on its own, so a tag that appears twice leaves the value of the
			// later item in the field.
			foreach (XMLTypes.cXMLObject obj in ary)
			{
				position = member;
				// Slot creation and the MemberID stamp come before the tag check, so even an item
				// with a null or unknown tag creates the BeneficiaryName at Items[member].
				petuna.AcctType[loc].Names.CheckForItem("BeneficiaryName", position);
				((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).MemberID = member;
				((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).MemberIDSpecified = true;
				string tagName = obj.CtrlTagName;
				// The null test must come first, because Hashtable's indexer throws
				// ArgumentNullException for a null key; a key that is absent just returns null.
				if (tagName == null || h[tagName] == null)
				{
					continue;
				}
				// The unboxing cast to int is valid because every value stored in h was added as
				// an int.
				switch ((int)h[tagName])
				{
					case 0:
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).Name.FirstName = obj.ElementData;
						break;
					case 1:
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).Name.MiddleInitial = obj.ElementData;
						break;
					case 2:
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).Name.LastName = obj.ElementData;
						break;
					case 3:
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).Name.Suffix = obj.ElementData;
						break;
					case 4:
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).Address.Addr1 = obj.ElementData;
						break;
					case 5:
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).Address.Addr2 = obj.ElementData;
						break;
					case 6:
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).Address.City = obj.ElementData;
						break;
					case 7:
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).Address.StateCountry = obj.ElementData;
						break;
					case 8:
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).Address.ZipCode = obj.ElementData;
						break;
					case 9:
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).Address.Apt = obj.ElementData;
						break;
					case 10:
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).Address.CountryOfResidence = obj.ElementData;
						break;
					case 11:
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).SSNTaxID.TaxType = obj.ElementData;
						break;
					case 12:
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).SSNTaxID.TaxNumber = obj.ElementData;
						break;
					case 13:
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).DateOfBirth = obj.ElementData;
						break;
					case 14:
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).Relationship = obj.ElementData;
						break;
					case 15:
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).TypeOfBeneficiary = obj.ElementData;
						break;
					case 16:
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[position]).SharePercentage = obj.ElementData;
						break;
				}
			}
		}

		/// <summary>
		/// Mirrors RemoveAllBeneficiaries but calls Names.RemoveAssociate on each index. The same
		/// rules apply: the match is on AccountID, accounts with null or empty Items are skipped,
		/// and only the first matching account that has items is processed.
		/// </summary>
		public void RemoveAllAssociates(string AccountNumber, string AccountID, int member)
		{
			for (int i=0; i<petuna.AcctType.Length; i++)
			{
				if (petuna.AcctType[i].AccountID == AccountID)
				{
					if (petuna.AcctType[i].Names.Items != null)
					{
						if (petuna.AcctType[i].Names.Items.Length > 0)
						{
							for (int j=petuna.AcctType[i].Names.Items.Length; j>=0; j--)
							{
								petuna.AcctType[i].Names.RemoveAssociate(j);
							}
							// As in RemoveAllBeneficiaries, this break ends the search over
							// accounts entirely.
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Applies Names.RemoveAssociate(associate) to every account whose AccountID matches, not
		/// just the first.
		/// </summary>
		public void RemoveAssociate(string AccountNumber, string AccountID, int member, int associate)
		{
			for (int i=0; i<petuna.AcctType.Length; i++)
			{
				if (petuna.AcctType[i].AccountID == AccountID)
				{
					petuna.AcctType[i].Names.RemoveAssociate(associate);
				}
			}
		}

		/// <summary>
		/// Has the same structure as SetNamesBeneficiary but fills an AssociatesName at
		/// Items[member]. In place of relationship and share fields it fills a PhoneNumber block
		/// from codes 13 to 17. Because two tag names map to code 13, whichever of them comes later
		/// in ary sets PhoneNumber.Home.
		/// </summary>
		private void SetNamesAssociate(int loc, ArrayList ary, int member)
		{
			Hashtable h = new Hashtable(36, 0.5f); 
			h.Add("FirstName", 0);
			h.Add("MiddleInitial", 1);
			h.Add("LastName", 2);
			h.Add("Suffix", 3);
			h.Add("Addr1", 4);
			h.Add("Addr2", 5);
			h.Add("City", 6);
			h.Add("StateCountry", 7);
			h.Add("ZipCode", 8);
			h.Add("Apt", 9);
			h.Add("CountryOfResidence", 10);
			h.Add("TaxType", 11);
			h.Add("TaxNumber", 12);
			h.Add("Home", 13);
			// The associate list has one phone column, kept as the home number.
			h.Add("PhoneNumber", 13);
			h.Add("Work", 14);
			h.Add("WorkExt", 15);
			h.Add("Mobile", 16);
			h.Add("Fax", 17);
			int position;
			foreach (XMLTypes.cXMLObject obj in ary)
			{
				position = member;
				// As with beneficiaries, the slot is created and stamped before the tag is
				// checked. A beneficiary and an associate sent with the same member therefore both
				// target Items[member], and the cast below throws if the object there has the
				// other type.
				petuna.AcctType[loc].Names.CheckForItem("AssociatesName", position);
				((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).MemberID = member;
				((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).MemberIDSpecified = true;
				string tagName = obj.CtrlTagName;
				// The null key check again precedes the lookup, for the same reason as in
				// SetNamesBeneficiary.
				if (tagName == null || h[tagName] == null)
				{
					continue;
				}
				switch ((int)h[tagName])
				{
					case 0:
						((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).Name.FirstName = obj.ElementData;
						break;
					case 1:
						((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).Name.MiddleInitial = obj.ElementData;
						break;
					case 2:
						((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).Name.LastName = obj.ElementData;
						break;
					case 3:
						((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).Name.Suffix = obj.ElementData;
						break;
					case 4:
						((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).Address.Addr1 = obj.ElementData;
						break;
					case 5:
						((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).Address.Addr2 = obj.ElementData;
						break;
					case 6:
						((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).Address.City = obj.ElementData;
						break;
					case 7:
						((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).Address.StateCountry = obj.ElementData;
						break;
					case 8:
						((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).Address.ZipCode = obj.ElementData;
						break;
					case 9:
						((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).Address.Apt = obj.ElementData;
						break;
					case 10:
						((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).Address.CountryOfResidence = obj.ElementData;
						break;
					case 11:
						((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).SSNTaxID.TaxType = obj.ElementData;
						break;
					case 12:
						((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).SSNTaxID.TaxNumber = obj.ElementData;
						break;
					// Code 13 is reached from both "Home" and "PhoneNumber".
					case 13:
						((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).PhoneNumber.Home = obj.ElementData;
						break;
					case 14:
						((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).PhoneNumber.Work = obj.ElementData;
						break;
					case 15:
						((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).PhoneNumber.WorkExt = obj.ElementData;
						break;
					case 16:
						((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).PhoneNumber.Mobile = obj.ElementData;
						break;
					case 17:
						((WizardXMLBinary.AssociatesName)petuna.AcctType[loc].Names.Items[position]).PhoneNumber.Fax = obj.ElementData;
						break;
				}
			}
		}
		#endregion
	}
}
