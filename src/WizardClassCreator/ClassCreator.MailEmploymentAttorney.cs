using System.Collections;
using XMLTypes;
using WizardXMLBinary;
namespace WizardClassCreator
{
	public partial class ClassCreator
	{
		/// <summary>
		/// Fills one new duplicate-copy entry for the given member from the form items in ary.
		/// Member 0 is the primary, members 2 to 4 are joint members, and any other member value
		/// leaves the record unchanged.
		/// </summary>
		private void SetDuplicateCopies(int loc, ArrayList ary, int member)
		{
			// Only the joint branch sets i. Member 2 maps to slot 1, 3 to slot 2 and 4 to slot 3.
			int i = 0;
			// Index of the duplicate copy that this call fills. It equals the copy count before
			// this call, so the new entry is appended after any existing ones.
			int zip = 0;
			// Guards the append so that a single call adds exactly one copy, however many items
			// ary holds.
			bool bdup = false;

			// The tag-to-index tables are built once and shared through LookupTables. The second
			// table is only built in the same pass that builds the first, so both are set together
			// on first use.
			if(LookupTables.LookupTable10 == null)
			{
				// Keys are the form control tag names and are case-sensitive. A tag that is not
				// listed gives a null lookup, and that item is skipped.
				Hashtable Table2 = new Hashtable(20, .5F);
				Table2.Add("Name", 0);
				Table2.Add("Confirm", 1);
				Table2.Add("Statement", 2);
				Table2.Add("Addr1", 3);
				Table2.Add("Addr2", 4);
				Table2.Add("City", 5);
				Table2.Add("StateCountry", 6);
				Table2.Add("ZipCode", 7);
				Table2.Add("Apt", 8);
				Table2.Add("Proxy", 9);

				LookupTables.LookupTable10 = Table2;
				if(LookupTables.LookupTable11 == null)
				{
					Hashtable Table3 = new Hashtable(20, .5F);
					Table3.Add("Name", 0);
					Table3.Add("Confirm", 1);
					Table3.Add("Statement", 2);
					Table3.Add("Addr1", 3);
					Table3.Add("Addr2", 4);
					Table3.Add("City", 5);
					Table3.Add("StateCountry", 6);
					Table3.Add("ZipCode", 7);
					Table3.Add("Apt", 8);
					Table3.Add("Proxy", 9);

					LookupTables.LookupTable11 = Table3;
				}
			}

			// Each item carries one field. CtrlTagName selects the field and ElementData holds its
			// text value.
			foreach(cXMLObject itemZ2 in ary)
			{
				switch(member)
				{
					case 0:
						//==> "0 - Primary Member"
						petuna.AcctType[loc].CheckForMail(0);
						// The primary member always gets MemberID 0.
						petuna.AcctType[loc].Mails[0].MemberID = 0;
						// MemberIDSpecified is set along with MemberID so that the ID is kept even
						// though it is 0.
						petuna.AcctType[loc].Mails[0].MemberIDSpecified = true;

						// This runs on the first item only. All later items of the same call write
						// into the same new copy.
						if (!bdup)
						{
						     // With 2 existing copies, zip is 2, and CheckForDuplicateCopy(2) is
						     // asked for the third entry, at index 2.
						     zip = petuna.AcctType[loc].Mails[0].DuplicateCopies.Length;
						     petuna.AcctType[loc].Mails[0].CheckForDuplicateCopy(zip);
						     bdup = true;
						}

						string ZCase1 = itemZ2.CtrlTagName;
							object ZTable1;
							// A null tag is skipped before the Hashtable lookup, because a null
							// key would throw.
							if (ZCase1 != null)
						if ((ZTable1 = LookupTables.LookupTable11[ZCase1]) != null)
						{
						  switch ((int)ZTable1)
						  {
						    case 0:
							petuna.AcctType[loc].Mails[0].DuplicateCopies[zip].Name = itemZ2.ElementData;
						      break;
						    case 1:
							// Convert.ToBoolean accepts "True" or "False" in any case and turns
							// null into false. Any other text throws FormatException and stops the
							// rest of this call.
							petuna.AcctType[loc].Mails[0].DuplicateCopies[zip].Confirm = System.Convert.ToBoolean(itemZ2.ElementData);
						      break;
						    case 2:
							petuna.AcctType[loc].Mails[0].DuplicateCopies[zip].Statement = System.Convert.ToBoolean(itemZ2.ElementData);
						      break;
						    case 3:
							petuna.AcctType[loc].Mails[0].DuplicateCopies[zip].Address.Addr1 = itemZ2.ElementData;
						      break;
						    case 4:
							petuna.AcctType[loc].Mails[0].DuplicateCopies[zip].Address.Addr2 = itemZ2.ElementData;
						      break;
						    case 5:
							petuna.AcctType[loc].Mails[0].DuplicateCopies[zip].Address.City = itemZ2.ElementData;
						      break;
						    case 6:
							petuna.AcctType[loc].Mails[0].DuplicateCopies[zip].Address.StateCountry = itemZ2.ElementData;
						      break;
						    case 7:
							petuna.AcctType[loc].Mails[0].DuplicateCopies[zip].Address.ZipCode = itemZ2.ElementData;
						      break;
						    case 8:
							petuna.AcctType[loc].Mails[0].DuplicateCopies[zip].Address.Apt = itemZ2.ElementData;
						      break;
						    case 9:
							petuna.AcctType[loc].Mails[0].DuplicateCopies[zip].Proxy = System.Convert.ToBoolean(itemZ2.ElementData);
						      break;
						  }
						}

						// Moves to the next item. The outer switch has nothing further to do for
						// this one.
						continue;

					case 2:
					case 3:
					case 4:
						//==> "2,3,4 - Joint."
						i = member - 1;
						petuna.AcctType[loc].CheckForMail(i);
						// MemberID is the slot plus one, so it equals member. For example, member
						// 3 goes to slot 2 with MemberID 3.
						petuna.AcctType[loc].Mails[i].MemberID = i + 1;
						petuna.AcctType[loc].Mails[i].MemberIDSpecified = true;

						if (!bdup)
						{
						     zip = petuna.AcctType[loc].Mails[i].DuplicateCopies.Length;
						     petuna.AcctType[loc].Mails[i].CheckForDuplicateCopy(zip);
						     bdup = true;
						}

						string ZCase2 = itemZ2.CtrlTagName;
							object ZTable2;
							if (ZCase2 != null)
						if ((ZTable2 = LookupTables.LookupTable10[ZCase2]) != null)
						{
						  switch ((int)ZTable2)
						  {
						    case 0:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[zip].Name = itemZ2.ElementData;
						      // continue here resumes the foreach loop directly, with the same
						      // effect as break in the primary branch.
						      continue;
						    case 1:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[zip].Confirm = System.Convert.ToBoolean(itemZ2.ElementData);
						      continue;
						    case 2:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[zip].Statement = System.Convert.ToBoolean(itemZ2.ElementData);
						      continue;
						    case 3:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[zip].Address.Addr1 = itemZ2.ElementData;
						      continue;
						    case 4:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[zip].Address.Addr2 = itemZ2.ElementData;
						      continue;
						    case 5:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[zip].Address.City = itemZ2.ElementData;
						      continue;
						    case 6:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[zip].Address.StateCountry = itemZ2.ElementData;
						      continue;
						    case 7:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[zip].Address.ZipCode = itemZ2.ElementData;
						      continue;
						    case 8:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[zip].Address.Apt = itemZ2.ElementData;
						      continue;
						    case 9:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[zip].Proxy = System.Convert.ToBoolean(itemZ2.ElementData);
						      continue;
						  }
						}
						continue;
				}
			}
		}
		/// <summary>
		/// Writes current-employer, retired, other and unemployed answers into the Employments
		/// entry of the given member. Member values other than 0, 2, 3 and 4 are ignored.
		/// </summary>
		private void SetEmploymentInformation(int loc, ArrayList ary, int member)
		{
			int i = 0;

			// Same lazy, shared setup as in SetDuplicateCopies. The primary member uses
			// LookupTable13 and joint members use LookupTable12.
			if(LookupTables.LookupTable12 == null)
			{
				Hashtable Table2 = new Hashtable(30, .5F);
				Table2.Add("IsEmployed", 0);
				Table2.Add("Employer", 1);
				Table2.Add("Addr1", 2);
				Table2.Add("Addr2", 3);
				Table2.Add("City", 4);
				Table2.Add("StateCountry", 5);
				Table2.Add("ZipCode", 6);
				Table2.Add("Apt", 7);
				Table2.Add("Phone", 8);
				Table2.Add("Occupation", 9);
				Table2.Add("IsRetired", 10);
				Table2.Add("PreviousEmployer", 11);
				Table2.Add("IsOther", 12);
				Table2.Add("Description", 13);
				Table2.Add("Unemployed", 14);

				LookupTables.LookupTable12 = Table2;
				if(LookupTables.LookupTable13 == null)
				{
					Hashtable Table3 = new Hashtable(30, .5F);
					Table3.Add("IsEmployed", 0);
					Table3.Add("Employer", 1);
					Table3.Add("Addr1", 2);
					Table3.Add("Addr2", 3);
					Table3.Add("City", 4);
					Table3.Add("StateCountry", 5);
					Table3.Add("ZipCode", 6);
					Table3.Add("Apt", 7);
					Table3.Add("Phone", 8);
					Table3.Add("Occupation", 9);
					Table3.Add("IsRetired", 10);
					Table3.Add("PreviousEmployer", 11);
					Table3.Add("IsOther", 12);
					Table3.Add("Description", 13);
					Table3.Add("Unemployed", 14);

					LookupTables.LookupTable13 = Table3;
				}
			}

			foreach(cXMLObject itemZ3 in ary)
			{
				switch(member)
				{
					case 0:
						//==> "0 - Primary Member"
						petuna.AcctType[loc].CheckForEmployment(0);
						petuna.AcctType[loc].Employments[0].MemberID = 0;
						petuna.AcctType[loc].Employments[0].MemberIDSpecified = true;

						string ZCase3 = itemZ3.CtrlTagName;
							object ZTable3;
							if (ZCase3 != null)
						if ((ZTable3 = LookupTables.LookupTable13[ZCase3]) != null)
						{
						  switch ((int)ZTable3)
						  {
						    case 0:
							// Boolean fields go through Convert.ToBoolean, so non-boolean text
							// throws here.
							petuna.AcctType[loc].Employments[0].CurrentEmployer.IsEmployed = System.Convert.ToBoolean(itemZ3.ElementData);
						      break;
						    case 1:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.Employer = itemZ3.ElementData;
						      break;
						    case 2:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.Address.Addr1 = itemZ3.ElementData;
						      break;
						    case 3:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.Address.Addr2 = itemZ3.ElementData;
						      break;
						    case 4:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.Address.City = itemZ3.ElementData;
						      break;
						    case 5:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.Address.StateCountry = itemZ3.ElementData;
						      break;
						    case 6:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.Address.ZipCode = itemZ3.ElementData;
						      break;
						    case 7:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.Address.Apt = itemZ3.ElementData;
						      break;
						    case 8:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.Phone = itemZ3.ElementData;
						      break;
						    case 9:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.Occupation = itemZ3.ElementData;
						      break;
						    case 10:
							petuna.AcctType[loc].Employments[0].Retired.IsRetired = System.Convert.ToBoolean(itemZ3.ElementData);
							petuna.AcctType[loc].Employments[0].Retired.IsRetiredSpecified = petuna.AcctType[loc].Employments[0].Retired.IsRetired;
						      break;
						    case 11:
							petuna.AcctType[loc].Employments[0].Retired.PreviousEmployer = itemZ3.ElementData;
						      break;
						    case 12:
							petuna.AcctType[loc].Employments[0].Other.IsOther = System.Convert.ToBoolean(itemZ3.ElementData);
							petuna.AcctType[loc].Employments[0].Other.IsOtherSpecified = petuna.AcctType[loc].Employments[0].Other.IsOther;
						      break;
						    case 13:
							petuna.AcctType[loc].Employments[0].Other.Description = itemZ3.ElementData;
						      break;
						    case 14:
							// Unemployed is a flag directly on the employment entry and does not
							// sit in a sub-object.
							petuna.AcctType[loc].Employments[0].Unemployed = System.Convert.ToBoolean(itemZ3.ElementData);
						      break;
						  }
						}

						continue;

					case 2:
					case 3:
					case 4:
						//==> "2,3,4 - Joint."
						i = member - 1;
						petuna.AcctType[loc].CheckForEmployment(i);
						// Gives joint slots 1 to 3 the MemberID values 2 to 4.
						petuna.AcctType[loc].Employments[i].MemberID = i + 1;
						petuna.AcctType[loc].Employments[i].MemberIDSpecified = true;

						string ZCase4 = itemZ3.CtrlTagName;
							object ZTable4;
							if (ZCase4 != null)
						if ((ZTable4 = LookupTables.LookupTable12[ZCase4]) != null)
						{
						  switch ((int)ZTable4)
						  {
						    case 0:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.IsEmployed = System.Convert.ToBoolean(itemZ3.ElementData);
						      continue;
						    case 1:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.Employer = itemZ3.ElementData;
						      continue;
						    case 2:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.Address.Addr1 = itemZ3.ElementData;
						      continue;
						    case 3:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.Address.Addr2 = itemZ3.ElementData;
						      continue;
						    case 4:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.Address.City = itemZ3.ElementData;
						      continue;
						    case 5:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.Address.StateCountry = itemZ3.ElementData;
						      continue;
						    case 6:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.Address.ZipCode = itemZ3.ElementData;
						      continue;
						    case 7:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.Address.Apt = itemZ3.ElementData;
						      continue;
						    case 8:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.Phone = itemZ3.ElementData;
						      continue;
						    case 9:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.Occupation = itemZ3.ElementData;
						      continue;
						    case 10:
							petuna.AcctType[loc].Employments[i].Retired.IsRetired = System.Convert.ToBoolean(itemZ3.ElementData);
							petuna.AcctType[loc].Employments[i].Retired.IsRetiredSpecified = petuna.AcctType[loc].Employments[i].Retired.IsRetired;
						      continue;
						    case 11:
							petuna.AcctType[loc].Employments[i].Retired.PreviousEmployer = itemZ3.ElementData;
						      continue;
						    case 12:
							petuna.AcctType[loc].Employments[i].Other.IsOther = System.Convert.ToBoolean(itemZ3.ElementData);
							petuna.AcctType[loc].Employments[i].Other.IsOtherSpecified = petuna.AcctType[loc].Employments[i].Other.IsOther;
						      continue;
						    case 13:
							petuna.AcctType[loc].Employments[i].Other.Description = itemZ3.ElementData;
						      continue;
						    case 14:
							petuna.AcctType[loc].Employments[i].Unemployed = System.Convert.ToBoolean(itemZ3.ElementData);
						      continue;
						  }
						}
						continue;
				}
			}
		}
		/// <summary>
		/// Writes business ownership answers into the same Employments entry that
		/// SetEmploymentInformation uses, so each call adds to the fields already there and does
		/// not replace the entry.
		/// </summary>
		private void SetBusinessInformation(int loc, ArrayList ary, int member)
		{
			int i = 0;

			foreach(cXMLObject itemZ3 in ary)
			{
				switch(member)
				{
					case 0:
						//==> "0 - Primary Member"
						petuna.AcctType[loc].CheckForEmployment(0);
						petuna.AcctType[loc].Employments[0].MemberID = 0;
						petuna.AcctType[loc].Employments[0].MemberIDSpecified = true;

						// There is no lookup table here. The tag is matched directly with a string
						// switch, and unknown tags fall through with no effect.
						string ZCase5 = itemZ3.CtrlTagName;
						if (ZCase5 != null)
							switch (ZCase5)
							{
							  case "IsPartnerOwner":
							petuna.AcctType[loc].Employments[0].BusinessInformation.IsPartnerOwner = System.Convert.ToBoolean(itemZ3.ElementData);
								break;
							  case "BusinessName":
							petuna.AcctType[loc].Employments[0].BusinessInformation.BusinessName = itemZ3.ElementData;
								break;
							  case "TypeofBusiness":
							petuna.AcctType[loc].Employments[0].BusinessInformation.TypeofBusiness = itemZ3.ElementData;
								break;
							  case "OwnershipPercentage":
							// The percentage is stored as the raw text and is not parsed.
							petuna.AcctType[loc].Employments[0].BusinessInformation.OwnershipPercentage = itemZ3.ElementData;
								break;
							  case "BusinessSuccession":
							petuna.AcctType[loc].Employments[0].BusinessInformation.BusinessSuccession = System.Convert.ToBoolean(itemZ3.ElementData);
								break;
							  case "KeyPerson":
							petuna.AcctType[loc].Employments[0].BusinessInformation.KeyPerson = System.Convert.ToBoolean(itemZ3.ElementData);
								break;
							  case "EmployeeBenefitPlan":
							petuna.AcctType[loc].Employments[0].BusinessInformation.EmployeeBenefitPlan = System.Convert.ToBoolean(itemZ3.ElementData);
								break;
							  case "Employees":
							// The employee count is also kept as text.
							petuna.AcctType[loc].Employments[0].BusinessInformation.Employees = itemZ3.ElementData;
								break;
							}

						// break ends the switch on member, and the loop then goes on to the next
						// item.
						break;
					case 2:
					case 3:
					case 4:
						//==> "2,3,4 - Joint."
						i = member - 1;
						petuna.AcctType[loc].CheckForEmployment(i);
						petuna.AcctType[loc].Employments[i].MemberID = i + 1;
						petuna.AcctType[loc].Employments[i].MemberIDSpecified = true;

						string ZCase6 = itemZ3.CtrlTagName;
						if (ZCase6 != null)
							switch (ZCase6)
							{
							  case "IsPartnerOwner":
							petuna.AcctType[loc].Employments[i].BusinessInformation.IsPartnerOwner = System.Convert.ToBoolean(itemZ3.ElementData);
								break;
							  case "BusinessName":
							petuna.AcctType[loc].Employments[i].BusinessInformation.BusinessName = itemZ3.ElementData;
								break;
							  case "TypeofBusiness":
							petuna.AcctType[loc].Employments[i].BusinessInformation.TypeofBusiness = itemZ3.ElementData;
								break;
							  case "OwnershipPercentage":
							petuna.AcctType[loc].Employments[i].BusinessInformation.OwnershipPercentage = itemZ3.ElementData;
								break;
							  case "BusinessSuccession":
							petuna.AcctType[loc].Employments[i].BusinessInformation.BusinessSuccession = System.Convert.ToBoolean(itemZ3.ElementData);
								break;
							  case "KeyPerson":
							petuna.AcctType[loc].Employments[i].BusinessInformation.KeyPerson = System.Convert.ToBoolean(itemZ3.ElementData);
								break;
							  case "EmployeeBenefitPlan":
							petuna.AcctType[loc].Employments[i].BusinessInformation.EmployeeBenefitPlan = System.Convert.ToBoolean(itemZ3.ElementData);
								break;
							  case "Employees":
							petuna.AcctType[loc].Employments[i].BusinessInformation.Employees = itemZ3.ElementData;
								break;
							}

						break;
				}
			}
		}
		/// <summary>
		/// Writes attorney contact and address answers into the Legals entry of the given member.
		/// Member values other than 0, 2, 3 and 4 are ignored.
		/// </summary>
		private void SetAttorneyInformation(int loc, ArrayList ary, int member)
		{
			int i = 0;

			// Both tables are built once and shared. The primary member uses LookupTable15 and
			// joint members use LookupTable14.
			if(LookupTables.LookupTable14 == null)
			{
				Hashtable Table2 = new Hashtable(28, .5F);
				Table2.Add("IsAttorney", 0);
				Table2.Add("ClientHasAttorney", 1);
				Table2.Add("Name", 2);
				Table2.Add("Phone", 3);
				Table2.Add("Contact", 4);
				Table2.Add("Share", 5);
				Table2.Add("Company", 6);
				Table2.Add("Addr1", 7);
				Table2.Add("Addr2", 8);
				Table2.Add("City", 9);
				Table2.Add("StateCountry", 10);
				Table2.Add("ZipCode", 11);
				Table2.Add("Apt", 12);
				Table2.Add("CountryOfResidence", 13);

				LookupTables.LookupTable14 = Table2;
				if(LookupTables.LookupTable15 == null)
				{
					Hashtable Table3 = new Hashtable(28, .5F);
					Table3.Add("IsAttorney", 0);
					Table3.Add("ClientHasAttorney", 1);
					Table3.Add("Name", 2);
					Table3.Add("Phone", 3);
					Table3.Add("Contact", 4);
					Table3.Add("Share", 5);
					Table3.Add("Company", 6);
					Table3.Add("Addr1", 7);
					Table3.Add("Addr2", 8);
					Table3.Add("City", 9);
					Table3.Add("StateCountry", 10);
					Table3.Add("ZipCode", 11);
					Table3.Add("Apt", 12);
					Table3.Add("CountryOfResidence", 13);

					LookupTables.LookupTable15 = Table3;
				}
			}

			foreach(cXMLObject itemZ4 in ary)
			{
				switch(member)
				{
					case 0:
						//==> "0 - Primary Member"
						petuna.AcctType[loc].CheckForLegal(0);
						petuna.AcctType[loc].Legals[0].MemberID = 0;
						petuna.AcctType[loc].Legals[0].MemberIDSpecified = true;

						string ZCase7 = itemZ4.CtrlTagName;
							object ZTable4;
							if (ZCase7 != null)
						if ((ZTable4 = LookupTables.LookupTable15[ZCase7]) != null)
						{
						  switch ((int)ZTable4)
						  {
						    case 0:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.IsAttorney = System.Convert.ToBoolean(itemZ4.ElementData);
						      break;
						    case 1:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.ClientHasAttorney = System.Convert.ToBoolean(itemZ4.ElementData);
							// The Specified flag takes the same parsed value. A "false" answer
							// therefore leaves the flag false, as if the answer was never given.
							petuna.AcctType[loc].Legals[0].AttorneyInformation.ClientHasAttorneySpecified = System.Convert.ToBoolean(itemZ4.ElementData);
						      break;
						    case 2:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Name = itemZ4.ElementData;
						      break;
						    case 3:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Phone = itemZ4.ElementData;
						      break;
						    case 4:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Contact = System.Convert.ToBoolean(itemZ4.ElementData);
							// Same rule as ClientHasAttorney: a false Contact value also leaves
							// ContactSpecified false.
							petuna.AcctType[loc].Legals[0].AttorneyInformation.ContactSpecified = System.Convert.ToBoolean(itemZ4.ElementData);
						      break;
						    case 5:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Share = System.Convert.ToBoolean(itemZ4.ElementData);
							// Same rule: a false Share value also leaves ShareSpecified false.
							petuna.AcctType[loc].Legals[0].AttorneyInformation.ShareSpecified = System.Convert.ToBoolean(itemZ4.ElementData);
						      break;
						    case 6:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Company = itemZ4.ElementData;
						      break;
						    case 7:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Address.Addr1 = itemZ4.ElementData;
						      break;
						    case 8:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Address.Addr2 = itemZ4.ElementData;
						      break;
						    case 9:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Address.City = itemZ4.ElementData;
						      break;
						    case 10:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Address.StateCountry = itemZ4.ElementData;
						      break;
						    case 11:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Address.ZipCode = itemZ4.ElementData;
						      break;
						    case 12:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Address.Apt = itemZ4.ElementData;
						      break;
						    case 13:
							// CountryOfResidence is stored on the attorney's address, not on the
							// member.
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Address.CountryOfResidence = itemZ4.ElementData;
						      break;
						  }
						}

						continue;

					case 2:
					case 3:
					case 4:
						//==> "2,3,4 - Joint."
						i = member - 1;
						petuna.AcctType[loc].CheckForLegal(i);
						// Joint slots 1 to 3 get MemberID values 2 to 4.
						petuna.AcctType[loc].Legals[i].MemberID = i + 1;
						petuna.AcctType[loc].Legals[i].MemberIDSpecified = true;

						string ZCase8 = itemZ4.CtrlTagName;
							object ZTable5;
							if (ZCase8 != null)
						if ((ZTable5 = LookupTables.LookupTable14[ZCase8]) != null)
						{
						  switch ((int)ZTable5)
						  {
						    case 0:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.IsAttorney = System.Convert.ToBoolean(itemZ4.ElementData);
						      continue;
						    case 1:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.ClientHasAttorney = System.Convert.ToBoolean(itemZ4.ElementData);
							petuna.AcctType[loc].Legals[i].AttorneyInformation.ClientHasAttorneySpecified = System.Convert.ToBoolean(itemZ4.ElementData);
						      continue;
						    case 2:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Name = itemZ4.ElementData;
						      continue;
						    case 3:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Phone = itemZ4.ElementData;
						      continue;
						    case 4:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Contact = System.Convert.ToBoolean(itemZ4.ElementData);
							petuna.AcctType[loc].Legals[i].AttorneyInformation.ContactSpecified = System.Convert.ToBoolean(itemZ4.ElementData);
						      continue;
						    case 5:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Share = System.Convert.ToBoolean(itemZ4.ElementData);
							petuna.AcctType[loc].Legals[i].AttorneyInformation.ShareSpecified = System.Convert.ToBoolean(itemZ4.ElementData);
						      continue;
						    case 6:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Company = itemZ4.ElementData;
						      continue;
						    case 7:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Address.Addr1 = itemZ4.ElementData;
						      continue;
						    case 8:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Address.Addr2 = itemZ4.ElementData;
						      continue;
						    case 9:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Address.City = itemZ4.ElementData;
						      continue;
						    case 10:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Address.StateCountry = itemZ4.ElementData;
						      continue;
						    case 11:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Address.ZipCode = itemZ4.ElementData;
						      continue;
						    case 12:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Address.Apt = itemZ4.ElementData;
						      continue;
						    case 13:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Address.CountryOfResidence = itemZ4.ElementData;
						      continue;
						  }
						}
						continue;
				}
			}
		}
	}
}
