/*
 * Copies parsed XML control items into the account object held in petuna, one section per method:
 * duplicate mail copies, employment, business details and attorney details. Each method walks an
 * ArrayList of cXMLObject items and picks the member slot from the member argument: 0 for the
 * primary member, or 2 to 4 for joint members, stored at index member - 1. It then calls a
 * CheckFor method on that slot, stamps its MemberID, and routes each item by its CtrlTagName to
 * one field. Three of the methods turn tag names into field numbers through Hashtables that are
 * built on first use and kept in LookupTables, so later calls reuse them. Boolean fields are
 * parsed from ElementData with Convert.ToBoolean, and all other fields take the string as given.
 */
using System.Collections;
using XMLTypes;
using WizardXMLBinary;
namespace WizardClassCreator
{
	public partial class ClassCreator
	{
		/// <summary>
		/// Appends one new duplicate copy to the chosen member's mail entry for the account at
		/// index loc, and fills that copy from the items in ary. Every item of one call writes to
		/// the same new copy, because copy is fixed on the first item and copyAdded stops any
		/// further append. An empty ary appends nothing. A member of 1, or any value other than 0
		/// and 2 to 4, matches no case, so every item is passed over.
		/// </summary>
		private void SetDuplicateCopies(int loc, ArrayList ary, int member)
		{
			// i holds the Mails index for a joint member, and copy holds the index of the copy
			// created in this call.
			int i = 0;
			int copy = 0;
			// Keeps the append to once per call rather than once per item.
			bool copyAdded = false;

			// The primary table is built only inside this branch, so it is created on a call that
			// also finds the joint table null. Once both are set, later calls skip the whole
			// block.
			if(LookupTables.DuplicateCopyJointTags == null)
			{
				// Each tag name maps to a field number that the switches below use. Both tables
				// hold the same ten entries, numbered 0 to 9.
				Hashtable jointTags = new Hashtable(20, .5F);
				jointTags.Add("Name", 0);
				jointTags.Add("Confirm", 1);
				jointTags.Add("Statement", 2);
				jointTags.Add("Addr1", 3);
				jointTags.Add("Addr2", 4);
				jointTags.Add("City", 5);
				jointTags.Add("StateCountry", 6);
				jointTags.Add("ZipCode", 7);
				jointTags.Add("Apt", 8);
				jointTags.Add("Proxy", 9);

				// Storing the table in LookupTables shares it with every later call.
				LookupTables.DuplicateCopyJointTags = jointTags;
				if(LookupTables.DuplicateCopyPrimaryTags == null)
				{
					Hashtable primaryTags = new Hashtable(20, .5F);
					primaryTags.Add("Name", 0);
					primaryTags.Add("Confirm", 1);
					primaryTags.Add("Statement", 2);
					primaryTags.Add("Addr1", 3);
					primaryTags.Add("Addr2", 4);
					primaryTags.Add("City", 5);
					primaryTags.Add("StateCountry", 6);
					primaryTags.Add("ZipCode", 7);
					primaryTags.Add("Apt", 8);
					primaryTags.Add("Proxy", 9);

					LookupTables.DuplicateCopyPrimaryTags = primaryTags;
				}
			}

			// member does not change inside the loop, so every item takes the same branch. The
			// foreach casts each element to cXMLObject, and an element of another type throws
			// InvalidCastException.
			foreach(cXMLObject item in ary)
			{
				switch(member)
				{
					case 0:
						//==> "0 - Primary Member"
						petuna.AcctType[loc].CheckForMail(0);
						// The primary member is always stored at Mails[0] with MemberID 0. These
						// writes repeat for every item, with the same result each time.
						petuna.AcctType[loc].Mails[0].MemberID = 0;
						petuna.AcctType[loc].Mails[0].MemberIDSpecified = true;

						if (!copyAdded)
						{
						     // With 2 existing copies, copy is 2, and CheckForDuplicateCopy(2) is
						     // asked for the third entry, at index 2.
						     copy = petuna.AcctType[loc].Mails[0].DuplicateCopies.Length;
						     // Requested before any of the field writes below, since they all
						     // index DuplicateCopies[copy].
						     petuna.AcctType[loc].Mails[0].CheckForDuplicateCopy(copy);
						     copyAdded = true;
						}

						// A Hashtable lookup with a null key throws ArgumentNullException, hence
						// the null test before the lookup. An unknown tag makes the lookup return
						// null, and the item is ignored.
						string primaryTag = item.CtrlTagName;
							object primaryField;
							if (primaryTag != null)
						if ((primaryField = LookupTables.DuplicateCopyPrimaryTags[primaryTag]) != null)
						{
						  // The boxed int from the table selects the field. For example, the tag
						  // "City" maps to 5 and writes Address.City of the new copy.
						  switch ((int)primaryField)
						  {
						    case 0:
							petuna.AcctType[loc].Mails[0].DuplicateCopies[copy].Name = item.ElementData;
						      break;
						    case 1:
							// Convert.ToBoolean accepts "True" or "False" in any case and ignores
							// surrounding whitespace. It returns false for a null string and
							// throws FormatException for any other text, which ends the whole
							// call.
							petuna.AcctType[loc].Mails[0].DuplicateCopies[copy].Confirm = System.Convert.ToBoolean(item.ElementData);
						      break;
						    case 2:
							petuna.AcctType[loc].Mails[0].DuplicateCopies[copy].Statement = System.Convert.ToBoolean(item.ElementData);
						      break;
						    case 3:
							petuna.AcctType[loc].Mails[0].DuplicateCopies[copy].Address.Addr1 = item.ElementData;
						      break;
						    case 4:
							petuna.AcctType[loc].Mails[0].DuplicateCopies[copy].Address.Addr2 = item.ElementData;
						      break;
						    case 5:
							petuna.AcctType[loc].Mails[0].DuplicateCopies[copy].Address.City = item.ElementData;
						      break;
						    case 6:
							petuna.AcctType[loc].Mails[0].DuplicateCopies[copy].Address.StateCountry = item.ElementData;
						      break;
						    case 7:
							petuna.AcctType[loc].Mails[0].DuplicateCopies[copy].Address.ZipCode = item.ElementData;
						      break;
						    case 8:
							petuna.AcctType[loc].Mails[0].DuplicateCopies[copy].Address.Apt = item.ElementData;
						      break;
						    case 9:
							petuna.AcctType[loc].Mails[0].DuplicateCopies[copy].Proxy = System.Convert.ToBoolean(item.ElementData);
						      break;
						  }
						}

						// Moves on to the next item once this item's field, if any, has been
						// written.
						continue;

					case 2:
					case 3:
					case 4:
						//==> "2,3,4 - Joint."
						i = member - 1;
						// Joint members 2, 3 and 4 go to Mails[1], Mails[2] and Mails[3]. For
						// member 3, i is 2 and the MemberID written next is 3, so MemberID always
						// equals member.
						petuna.AcctType[loc].CheckForMail(i);
						petuna.AcctType[loc].Mails[i].MemberID = i + 1;
						petuna.AcctType[loc].Mails[i].MemberIDSpecified = true;

						if (!copyAdded)
						{
						     // The copy count is read from this joint member's own mail entry, so
						     // each member's copies are numbered separately from the primary
						     // member's.
						     copy = petuna.AcctType[loc].Mails[i].DuplicateCopies.Length;
						     petuna.AcctType[loc].Mails[i].CheckForDuplicateCopy(copy);
						     copyAdded = true;
						}

						string jointTag = item.CtrlTagName;
							object jointField;
							// Same null-key guard and lookup as in the primary branch, but against
							// the joint table.
							if (jointTag != null)
						if ((jointField = LookupTables.DuplicateCopyJointTags[jointTag]) != null)
						{
						  switch ((int)jointField)
						  {
						    case 0:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[copy].Name = item.ElementData;
						      // continue inside the inner switch jumps straight to the next
						      // foreach item, the same effect as break followed by the continue
						      // used in the primary branch.
						      continue;
						    case 1:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[copy].Confirm = System.Convert.ToBoolean(item.ElementData);
						      continue;
						    case 2:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[copy].Statement = System.Convert.ToBoolean(item.ElementData);
						      continue;
						    case 3:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[copy].Address.Addr1 = item.ElementData;
						      continue;
						    case 4:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[copy].Address.Addr2 = item.ElementData;
						      continue;
						    case 5:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[copy].Address.City = item.ElementData;
						      continue;
						    case 6:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[copy].Address.StateCountry = item.ElementData;
						      continue;
						    case 7:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[copy].Address.ZipCode = item.ElementData;
						      continue;
						    case 8:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[copy].Address.Apt = item.ElementData;
						      continue;
						    case 9:
							petuna.AcctType[loc].Mails[i].DuplicateCopies[copy].Proxy = System.Convert.ToBoolean(item.ElementData);
						      continue;
						  }
						}
						// Reached when the tag is null or not in the table, so the item is
						// skipped.
						continue;
				}
			}
		}
		/// <summary>
		/// Fills one member's employment entry for the account at loc from the items in ary. Each
		/// item calls CheckForEmployment and writes MemberID again, so the slot is ready from the
		/// first item on. A tag that appears twice keeps the later value.
		/// </summary>
		private void SetEmploymentInformation(int loc, ArrayList ary, int member)
		{
			int i = 0;

			// Same lazy, shared setup as in SetDuplicateCopies. The primary member uses
			// EmploymentPrimaryTags and joint members use EmploymentJointTags.
			if(LookupTables.EmploymentJointTags == null)
			{
				// Fifteen tag names, numbered 0 to 14, cover the current employer, retired, other
				// and unemployed fields. The primary table below holds the same entries.
				Hashtable jointTags = new Hashtable(30, .5F);
				jointTags.Add("IsEmployed", 0);
				jointTags.Add("Employer", 1);
				jointTags.Add("Addr1", 2);
				jointTags.Add("Addr2", 3);
				jointTags.Add("City", 4);
				jointTags.Add("StateCountry", 5);
				jointTags.Add("ZipCode", 6);
				jointTags.Add("Apt", 7);
				jointTags.Add("Phone", 8);
				jointTags.Add("Occupation", 9);
				jointTags.Add("IsRetired", 10);
				jointTags.Add("PreviousEmployer", 11);
				jointTags.Add("IsOther", 12);
				jointTags.Add("Description", 13);
				jointTags.Add("Unemployed", 14);

				LookupTables.EmploymentJointTags = jointTags;
				if(LookupTables.EmploymentPrimaryTags == null)
				{
					Hashtable primaryTags = new Hashtable(30, .5F);
					primaryTags.Add("IsEmployed", 0);
					primaryTags.Add("Employer", 1);
					primaryTags.Add("Addr1", 2);
					primaryTags.Add("Addr2", 3);
					primaryTags.Add("City", 4);
					primaryTags.Add("StateCountry", 5);
					primaryTags.Add("ZipCode", 6);
					primaryTags.Add("Apt", 7);
					primaryTags.Add("Phone", 8);
					primaryTags.Add("Occupation", 9);
					primaryTags.Add("IsRetired", 10);
					primaryTags.Add("PreviousEmployer", 11);
					primaryTags.Add("IsOther", 12);
					primaryTags.Add("Description", 13);
					primaryTags.Add("Unemployed", 14);

					LookupTables.EmploymentPrimaryTags = primaryTags;
				}
			}

			foreach(cXMLObject item in ary)
			{
				switch(member)
				{
					case 0:
						//==> "0 - Primary Member"
						petuna.AcctType[loc].CheckForEmployment(0);
						// MemberID 0 marks the primary member at Employments[0].
						petuna.AcctType[loc].Employments[0].MemberID = 0;
						petuna.AcctType[loc].Employments[0].MemberIDSpecified = true;

						string primaryTag = item.CtrlTagName;
							object primaryField;
							if (primaryTag != null)
						if ((primaryField = LookupTables.EmploymentPrimaryTags[primaryTag]) != null)
						{
						  // Numbers 0 to 9 write CurrentEmployer fields, 10 and 11 write Retired,
						  // 12 and 13 write Other, and 14 writes the Unemployed flag.
						  switch ((int)primaryField)
						  {
						    case 0:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.IsEmployed = System.Convert.ToBoolean(item.ElementData);
						      break;
						    case 1:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.Employer = item.ElementData;
						      break;
						    case 2:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.Address.Addr1 = item.ElementData;
						      break;
						    case 3:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.Address.Addr2 = item.ElementData;
						      break;
						    case 4:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.Address.City = item.ElementData;
						      break;
						    case 5:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.Address.StateCountry = item.ElementData;
						      break;
						    case 6:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.Address.ZipCode = item.ElementData;
						      break;
						    case 7:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.Address.Apt = item.ElementData;
						      break;
						    case 8:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.Phone = item.ElementData;
						      break;
						    case 9:
							petuna.AcctType[loc].Employments[0].CurrentEmployer.Occupation = item.ElementData;
						      break;
						    case 10:
							petuna.AcctType[loc].Employments[0].Retired.IsRetired = System.Convert.ToBoolean(item.ElementData);
							// IsRetiredSpecified copies the parsed value, so it is true only when
							// the item reads true, and a false item sets it back to false.
							petuna.AcctType[loc].Employments[0].Retired.IsRetiredSpecified = petuna.AcctType[loc].Employments[0].Retired.IsRetired;
						      break;
						    case 11:
							petuna.AcctType[loc].Employments[0].Retired.PreviousEmployer = item.ElementData;
						      break;
						    case 12:
							petuna.AcctType[loc].Employments[0].Other.IsOther = System.Convert.ToBoolean(item.ElementData);
							// IsOtherSpecified follows the parsed IsOther value the same way.
							petuna.AcctType[loc].Employments[0].Other.IsOtherSpecified = petuna.AcctType[loc].Employments[0].Other.IsOther;
						      break;
						    case 13:
							petuna.AcctType[loc].Employments[0].Other.Description = item.ElementData;
						      break;
						    case 14:
							// No Specified flag is set alongside Unemployed.
							petuna.AcctType[loc].Employments[0].Unemployed = System.Convert.ToBoolean(item.ElementData);
						      break;
						  }
						}

						continue;

					case 2:
					case 3:
					case 4:
						//==> "2,3,4 - Joint."
						i = member - 1;
						// Joint member 4, for example, gives i = 3, Employments[3] and MemberID 4.
						petuna.AcctType[loc].CheckForEmployment(i);
						petuna.AcctType[loc].Employments[i].MemberID = i + 1;
						petuna.AcctType[loc].Employments[i].MemberIDSpecified = true;

						string jointTag = item.CtrlTagName;
							object jointField;
							if (jointTag != null)
						if ((jointField = LookupTables.EmploymentJointTags[jointTag]) != null)
						{
						  switch ((int)jointField)
						  {
						    case 0:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.IsEmployed = System.Convert.ToBoolean(item.ElementData);
						      continue;
						    case 1:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.Employer = item.ElementData;
						      continue;
						    case 2:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.Address.Addr1 = item.ElementData;
						      continue;
						    case 3:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.Address.Addr2 = item.ElementData;
						      continue;
						    case 4:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.Address.City = item.ElementData;
						      continue;
						    case 5:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.Address.StateCountry = item.ElementData;
						      continue;
						    case 6:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.Address.ZipCode = item.ElementData;
						      continue;
						    case 7:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.Address.Apt = item.ElementData;
						      continue;
						    case 8:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.Phone = item.ElementData;
						      continue;
						    case 9:
							petuna.AcctType[loc].Employments[i].CurrentEmployer.Occupation = item.ElementData;
						      continue;
						    case 10:
							petuna.AcctType[loc].Employments[i].Retired.IsRetired = System.Convert.ToBoolean(item.ElementData);
							// As for the primary member, the Specified flag follows the parsed
							// value.
							petuna.AcctType[loc].Employments[i].Retired.IsRetiredSpecified = petuna.AcctType[loc].Employments[i].Retired.IsRetired;
						      continue;
						    case 11:
							petuna.AcctType[loc].Employments[i].Retired.PreviousEmployer = item.ElementData;
						      continue;
						    case 12:
							petuna.AcctType[loc].Employments[i].Other.IsOther = System.Convert.ToBoolean(item.ElementData);
							petuna.AcctType[loc].Employments[i].Other.IsOtherSpecified = petuna.AcctType[loc].Employments[i].Other.IsOther;
						      continue;
						    case 13:
							petuna.AcctType[loc].Employments[i].Other.Description = item.ElementData;
						      continue;
						    case 14:
							petuna.AcctType[loc].Employments[i].Unemployed = System.Convert.ToBoolean(item.ElementData);
						      continue;
						  }
						}
						// Reached for a null or unknown tag, and the item is skipped.
						continue;
				}
			}
		}
		/// <summary>
		/// Writes business details into the BusinessInformation part of a member's Employments
		/// entry, the same entry that SetEmploymentInformation fills. Tag names are matched with a
		/// string switch instead of a lookup table, so this method builds no shared state. Null
		/// tags and tags other than the eight listed are ignored.
		/// </summary>
		private void SetBusinessInformation(int loc, ArrayList ary, int member)
		{
			int i = 0;

			foreach(cXMLObject item in ary)
			{
				switch(member)
				{
					case 0:
						//==> "0 - Primary Member"
						petuna.AcctType[loc].CheckForEmployment(0);
						petuna.AcctType[loc].Employments[0].MemberID = 0;
						petuna.AcctType[loc].Employments[0].MemberIDSpecified = true;

						string primaryTag = item.CtrlTagName;
						if (primaryTag != null)
							switch (primaryTag)
							{
							  case "IsPartnerOwner":
							petuna.AcctType[loc].Employments[0].BusinessInformation.IsPartnerOwner = System.Convert.ToBoolean(item.ElementData);
								break;
							  case "BusinessName":
							petuna.AcctType[loc].Employments[0].BusinessInformation.BusinessName = item.ElementData;
								break;
							  case "TypeofBusiness":
							petuna.AcctType[loc].Employments[0].BusinessInformation.TypeofBusiness = item.ElementData;
								break;
							  case "OwnershipPercentage":
							// OwnershipPercentage and Employees keep the raw ElementData text,
							// with no number parsing.
							petuna.AcctType[loc].Employments[0].BusinessInformation.OwnershipPercentage = item.ElementData;
								break;
							  case "BusinessSuccession":
							petuna.AcctType[loc].Employments[0].BusinessInformation.BusinessSuccession = System.Convert.ToBoolean(item.ElementData);
								break;
							  case "KeyPerson":
							petuna.AcctType[loc].Employments[0].BusinessInformation.KeyPerson = System.Convert.ToBoolean(item.ElementData);
								break;
							  case "EmployeeBenefitPlan":
							petuna.AcctType[loc].Employments[0].BusinessInformation.EmployeeBenefitPlan = System.Convert.ToBoolean(item.ElementData);
								break;
							  case "Employees":
							petuna.AcctType[loc].Employments[0].BusinessInformation.Employees = item.ElementData;
								break;
							}

						// break leaves the outer switch, and the foreach then takes the next item,
						// as continue does in the other methods.
						break;
					case 2:
					case 3:
					case 4:
						//==> "2,3,4 - Joint."
						i = member - 1;
						// Same slot mapping as the other methods: members 2 to 4 become indexes 1
						// to 3, and MemberID equals member.
						petuna.AcctType[loc].CheckForEmployment(i);
						petuna.AcctType[loc].Employments[i].MemberID = i + 1;
						petuna.AcctType[loc].Employments[i].MemberIDSpecified = true;

						string jointTag = item.CtrlTagName;
						if (jointTag != null)
							switch (jointTag)
							{
							  case "IsPartnerOwner":
							petuna.AcctType[loc].Employments[i].BusinessInformation.IsPartnerOwner = System.Convert.ToBoolean(item.ElementData);
								break;
							  case "BusinessName":
							petuna.AcctType[loc].Employments[i].BusinessInformation.BusinessName = item.ElementData;
								break;
							  case "TypeofBusiness":
							petuna.AcctType[loc].Employments[i].BusinessInformation.TypeofBusiness = item.ElementData;
								break;
							  case "OwnershipPercentage":
							petuna.AcctType[loc].Employments[i].BusinessInformation.OwnershipPercentage = item.ElementData;
								break;
							  case "BusinessSuccession":
							petuna.AcctType[loc].Employments[i].BusinessInformation.BusinessSuccession = System.Convert.ToBoolean(item.ElementData);
								break;
							  case "KeyPerson":
							petuna.AcctType[loc].Employments[i].BusinessInformation.KeyPerson = System.Convert.ToBoolean(item.ElementData);
								break;
							  case "EmployeeBenefitPlan":
							petuna.AcctType[loc].Employments[i].BusinessInformation.EmployeeBenefitPlan = System.Convert.ToBoolean(item.ElementData);
								break;
							  case "Employees":
							petuna.AcctType[loc].Employments[i].BusinessInformation.Employees = item.ElementData;
								break;
							}

						break;
				}
			}
		}
		/// <summary>
		/// Fills the AttorneyInformation part of a member's Legals entry for the account at loc
		/// from the items in ary. It uses the same member mapping and lazily built tag tables as
		/// SetDuplicateCopies and SetEmploymentInformation.
		/// </summary>
		private void SetAttorneyInformation(int loc, ArrayList ary, int member)
		{
			int i = 0;

			// Both tables are built once and shared. The primary member uses AttorneyPrimaryTags and
			// joint members use AttorneyJointTags.
			if(LookupTables.AttorneyJointTags == null)
			{
				// Fourteen tags, numbered 0 to 13. Numbers 7 to 13 write the Address part, and the
				// primary table below holds the same entries.
				Hashtable jointTags = new Hashtable(28, .5F);
				jointTags.Add("IsAttorney", 0);
				jointTags.Add("ClientHasAttorney", 1);
				jointTags.Add("Name", 2);
				jointTags.Add("Phone", 3);
				jointTags.Add("Contact", 4);
				jointTags.Add("Share", 5);
				jointTags.Add("Company", 6);
				jointTags.Add("Addr1", 7);
				jointTags.Add("Addr2", 8);
				jointTags.Add("City", 9);
				jointTags.Add("StateCountry", 10);
				jointTags.Add("ZipCode", 11);
				jointTags.Add("Apt", 12);
				jointTags.Add("CountryOfResidence", 13);

				LookupTables.AttorneyJointTags = jointTags;
				if(LookupTables.AttorneyPrimaryTags == null)
				{
					Hashtable primaryTags = new Hashtable(28, .5F);
					primaryTags.Add("IsAttorney", 0);
					primaryTags.Add("ClientHasAttorney", 1);
					primaryTags.Add("Name", 2);
					primaryTags.Add("Phone", 3);
					primaryTags.Add("Contact", 4);
					primaryTags.Add("Share", 5);
					primaryTags.Add("Company", 6);
					primaryTags.Add("Addr1", 7);
					primaryTags.Add("Addr2", 8);
					primaryTags.Add("City", 9);
					primaryTags.Add("StateCountry", 10);
					primaryTags.Add("ZipCode", 11);
					primaryTags.Add("Apt", 12);
					primaryTags.Add("CountryOfResidence", 13);

					LookupTables.AttorneyPrimaryTags = primaryTags;
				}
			}

			foreach(cXMLObject item in ary)
			{
				switch(member)
				{
					case 0:
						//==> "0 - Primary Member"
						petuna.AcctType[loc].CheckForLegal(0);
						// The primary member always sits at Legals[0] with MemberID 0.
						petuna.AcctType[loc].Legals[0].MemberID = 0;
						petuna.AcctType[loc].Legals[0].MemberIDSpecified = true;

						string primaryTag = item.CtrlTagName;
							object primaryField;
							if (primaryTag != null)
						if ((primaryField = LookupTables.AttorneyPrimaryTags[primaryTag]) != null)
						{
						  // For example, the tag "Share" maps to 5 and sets both Share and
						  // ShareSpecified.
						  switch ((int)primaryField)
						  {
						    case 0:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.IsAttorney = System.Convert.ToBoolean(item.ElementData);
						      break;
						    case 1:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.ClientHasAttorney = System.Convert.ToBoolean(item.ElementData);
							// ClientHasAttorney, Contact and Share each set their Specified flag
							// to the same parsed value, so a flag is true only when the item reads
							// true. The text is parsed twice, and bad text throws at the first
							// parse, before either field changes.
							petuna.AcctType[loc].Legals[0].AttorneyInformation.ClientHasAttorneySpecified = System.Convert.ToBoolean(item.ElementData);
						      break;
						    case 2:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Name = item.ElementData;
						      break;
						    case 3:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Phone = item.ElementData;
						      break;
						    case 4:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Contact = System.Convert.ToBoolean(item.ElementData);
							petuna.AcctType[loc].Legals[0].AttorneyInformation.ContactSpecified = System.Convert.ToBoolean(item.ElementData);
						      break;
						    case 5:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Share = System.Convert.ToBoolean(item.ElementData);
							petuna.AcctType[loc].Legals[0].AttorneyInformation.ShareSpecified = System.Convert.ToBoolean(item.ElementData);
						      break;
						    case 6:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Company = item.ElementData;
						      break;
						    case 7:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Address.Addr1 = item.ElementData;
						      break;
						    case 8:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Address.Addr2 = item.ElementData;
						      break;
						    case 9:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Address.City = item.ElementData;
						      break;
						    case 10:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Address.StateCountry = item.ElementData;
						      break;
						    case 11:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Address.ZipCode = item.ElementData;
						      break;
						    case 12:
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Address.Apt = item.ElementData;
						      break;
						    case 13:
							// CountryOfResidence is stored on the Address, not on
							// AttorneyInformation itself.
							petuna.AcctType[loc].Legals[0].AttorneyInformation.Address.CountryOfResidence = item.ElementData;
						      break;
						  }
						}

						continue;

					case 2:
					case 3:
					case 4:
						//==> "2,3,4 - Joint."
						i = member - 1;
						// Member 2 gives i = 1, Legals[1] and MemberID 2.
						petuna.AcctType[loc].CheckForLegal(i);
						petuna.AcctType[loc].Legals[i].MemberID = i + 1;
						petuna.AcctType[loc].Legals[i].MemberIDSpecified = true;

						string jointTag = item.CtrlTagName;
							object jointField;
							if (jointTag != null)
						if ((jointField = LookupTables.AttorneyJointTags[jointTag]) != null)
						{
						  switch ((int)jointField)
						  {
						    case 0:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.IsAttorney = System.Convert.ToBoolean(item.ElementData);
						      continue;
						    case 1:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.ClientHasAttorney = System.Convert.ToBoolean(item.ElementData);
							petuna.AcctType[loc].Legals[i].AttorneyInformation.ClientHasAttorneySpecified = System.Convert.ToBoolean(item.ElementData);
						      continue;
						    case 2:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Name = item.ElementData;
						      continue;
						    case 3:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Phone = item.ElementData;
						      continue;
						    case 4:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Contact = System.Convert.ToBoolean(item.ElementData);
							petuna.AcctType[loc].Legals[i].AttorneyInformation.ContactSpecified = System.Convert.ToBoolean(item.ElementData);
						      continue;
						    case 5:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Share = System.Convert.ToBoolean(item.ElementData);
							petuna.AcctType[loc].Legals[i].AttorneyInformation.ShareSpecified = System.Convert.ToBoolean(item.ElementData);
						      continue;
						    case 6:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Company = item.ElementData;
						      continue;
						    case 7:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Address.Addr1 = item.ElementData;
						      continue;
						    case 8:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Address.Addr2 = item.ElementData;
						      continue;
						    case 9:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Address.City = item.ElementData;
						      continue;
						    case 10:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Address.StateCountry = item.ElementData;
						      continue;
						    case 11:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Address.ZipCode = item.ElementData;
						      continue;
						    case 12:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Address.Apt = item.ElementData;
						      continue;
						    case 13:
							petuna.AcctType[loc].Legals[i].AttorneyInformation.Address.CountryOfResidence = item.ElementData;
						      continue;
						  }
						}
						// Reached for a null or unknown tag, and the item is skipped.
						continue;
				}
			}
		}
	}
}
