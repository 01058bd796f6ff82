/*
 * Copies answers from a list of parsed XML control nodes into the account object held in petuna,
 * filling one account's CPA, securities and contact details for one member. Each method takes the
 * account position loc, the node list and a member number, and walks every node. The node's
 * CtrlTagName picks the property that receives its ElementData, and yes/no answers are converted
 * with Convert.ToBoolean. Member 0 writes slot 0 with MemberID 0, while members 2, 3 and 4 write
 * slots 1, 2 and 3 with MemberID equal to the member number. Four methods write into the member's
 * Securities entry and two into its Contacts entry, each filling a different sub-object of that
 * entry.
 */
using System;
using System.Collections;
using XMLTypes;

namespace WizardClassCreator
{
	public partial class ClassCreator
	{
		/// <summary>
		/// Fills the CPAInformation of the member's Legals entry on account loc. For each node, the
		/// member number picks the slot and the tag picks one field. Tags not listed are skipped,
		/// and when a tag appears more than once the last node wins. An empty list changes nothing,
		/// not even the slot setup, because all the work happens inside the loop.
		/// </summary>
		private void SetCPAInformation(int loc, ArrayList ary, int member)
		{
			// Only the branch for members 2 to 4 assigns this; the member 0 branch indexes slot 0
			// directly.
			int index=0;
			foreach (cXMLObject node in ary) 
			{
				// The member is matched as its decimal text, so 0 goes to the first branch and 2,
				// 3 or 4 go to the second. A value of 1, a negative number or anything above 4
				// matches no case, so every node is passed over and account loc is left unchanged.
				switch(member.ToString()) 
				{
					case "0":
						// CheckForLegal runs for every node before Legals[0] is read, and MemberID
						// and MemberIDSpecified are written again with the same values on each
						// pass.
						this.petuna.AcctType[loc].CheckForLegal(0);
						this.petuna.AcctType[loc].Legals[0].MemberID = 0;
						this.petuna.AcctType[loc].Legals[0].MemberIDSpecified = true;
						// CtrlTagName selects the single field that receives this node's
						// ElementData; text fields take the string as it is, with no trimming or
						// checks.
						switch(node.CtrlTagName) 
						{
							case "IsCPA":
								// Convert.ToBoolean accepts True or False in any letter case, with
								// surrounding spaces, and gives false for a null string. It throws
								// FormatException for other text such as Yes or 1, which ends the
								// loop with the earlier nodes already applied.
								this.petuna.AcctType[loc].Legals[0].CPAInformation.IsCPA = Convert.ToBoolean(node.ElementData);
								break;
							case "ClientHasAttorney":
								this.petuna.AcctType[loc].Legals[0].CPAInformation.ClientHasAttorney = Convert.ToBoolean(node.ElementData);
								// The Specified flag gets the same parsed value as the answer, so
								// it is true only when the answer is true. Contact and Share below
								// follow the same rule, while IsCPA has no flag written here.
								this.petuna.AcctType[loc].Legals[0].CPAInformation.ClientHasAttorneySpecified = Convert.ToBoolean(node.ElementData);
								break;
							case "Name":
								this.petuna.AcctType[loc].Legals[0].CPAInformation.Name = node.ElementData;
								break;
							case "Phone":
								this.petuna.AcctType[loc].Legals[0].CPAInformation.Phone = node.ElementData;
								break;
							case "Contact":
								this.petuna.AcctType[loc].Legals[0].CPAInformation.Contact = Convert.ToBoolean(node.ElementData);
								this.petuna.AcctType[loc].Legals[0].CPAInformation.ContactSpecified = Convert.ToBoolean(node.ElementData);
								break;
							case "Share":
								this.petuna.AcctType[loc].Legals[0].CPAInformation.Share = Convert.ToBoolean(node.ElementData);
								this.petuna.AcctType[loc].Legals[0].CPAInformation.ShareSpecified = Convert.ToBoolean(node.ElementData);
								break;
							case "Company":
								this.petuna.AcctType[loc].Legals[0].CPAInformation.Company = node.ElementData;
								break;
							case "Addr1":
								// Address lines are written through CPAInformation.Address, which
								// is read without a null check, so that object must already exist
								// on the entry.
								this.petuna.AcctType[loc].Legals[0].CPAInformation.Address.Addr1 = node.ElementData;
								break;
							case "Addr2":
								this.petuna.AcctType[loc].Legals[0].CPAInformation.Address.Addr2 = node.ElementData;
								break;
							case "City":
								this.petuna.AcctType[loc].Legals[0].CPAInformation.Address.City = node.ElementData;
								break;
							case "StateCountry":
								this.petuna.AcctType[loc].Legals[0].CPAInformation.Address.StateCountry = node.ElementData;
								break;
							case "ZipCode":
								this.petuna.AcctType[loc].Legals[0].CPAInformation.Address.ZipCode = node.ElementData;
								break;
							case "Apt":
								this.petuna.AcctType[loc].Legals[0].CPAInformation.Address.Apt = node.ElementData;
								break;
							case "CountryOfResidence":
								this.petuna.AcctType[loc].Legals[0].CPAInformation.Address.CountryOfResidence = node.ElementData;
								break;
						}
						break;
					case "2":
					case "3":
					case "4":
						// The slot is one below the member number and MemberID equals the member
						// number: member 3 gives index 2, writes Legals[2] and sets MemberID to 3.
						// Together with member 0 in slot 0, the four members handled here fill
						// slots 0 to 3.
						index = member - 1;
						this.petuna.AcctType[loc].CheckForLegal(index);
						this.petuna.AcctType[loc].Legals[index].MemberID = index + 1;
						this.petuna.AcctType[loc].Legals[index].MemberIDSpecified = true; 
						// These cases mirror the member 0 branch field for field, so a change to
						// one tag list needs the same change in the other.
						switch(node.CtrlTagName) 
						{
							case "IsCPA":
								this.petuna.AcctType[loc].Legals[index].CPAInformation.IsCPA = Convert.ToBoolean(node.ElementData);
								break;
							case "ClientHasAttorney":
								this.petuna.AcctType[loc].Legals[index].CPAInformation.ClientHasAttorney = Convert.ToBoolean(node.ElementData);
								this.petuna.AcctType[loc].Legals[index].CPAInformation.ClientHasAttorneySpecified = Convert.ToBoolean(node.ElementData);
								break;
							case "Name":
								this.petuna.AcctType[loc].Legals[index].CPAInformation.Name = node.ElementData;
								break;
							case "Phone":
								this.petuna.AcctType[loc].Legals[index].CPAInformation.Phone = node.ElementData;
								break;
							case "Contact":
								this.petuna.AcctType[loc].Legals[index].CPAInformation.Contact = Convert.ToBoolean(node.ElementData);
								this.petuna.AcctType[loc].Legals[index].CPAInformation.ContactSpecified = Convert.ToBoolean(node.ElementData);
								break;
							case "Share":
								this.petuna.AcctType[loc].Legals[index].CPAInformation.Share = Convert.ToBoolean(node.ElementData);
								this.petuna.AcctType[loc].Legals[index].CPAInformation.ShareSpecified = Convert.ToBoolean(node.ElementData);
								break;
							case "Company":
								this.petuna.AcctType[loc].Legals[index].CPAInformation.Company = node.ElementData;
								break;
							case "Addr1":
								this.petuna.AcctType[loc].Legals[index].CPAInformation.Address.Addr1 = node.ElementData;
								break;
							case "Addr2":
								this.petuna.AcctType[loc].Legals[index].CPAInformation.Address.Addr2 = node.ElementData;
								break;
							case "City":
								this.petuna.AcctType[loc].Legals[index].CPAInformation.Address.City = node.ElementData;
								break;
							case "StateCountry":
								this.petuna.AcctType[loc].Legals[index].CPAInformation.Address.StateCountry = node.ElementData;
								break;
							case "ZipCode":
								this.petuna.AcctType[loc].Legals[index].CPAInformation.Address.ZipCode = node.ElementData;
								break;
							case "Apt":
								this.petuna.AcctType[loc].Legals[index].CPAInformation.Address.Apt = node.ElementData;
								break;
							case "CountryOfResidence":
								this.petuna.AcctType[loc].Legals[index].CPAInformation.Address.CountryOfResidence = node.ElementData;
								break;
						}
						break;
				}
			}
		}

		/// <summary>
		/// Fills PublicSecurities on the member's Securities entry, with the same member-to-slot
		/// mapping and per-node behaviour as SetCPAInformation. Only Client10Percent and
		/// PublicCompanyNames are read.
		/// </summary>
		private void SetPublicSecurities(int loc, ArrayList ary, int member)
		{
			int index=0;
			foreach (cXMLObject node in ary) 
			{
				switch(member.ToString()) 
				{
					case "0":
						// CheckForSecurity is the setup call shared by all four methods that write
						// into Securities. For a given loc and member they therefore target the
						// same entry, and each sets the same MemberID.
						this.petuna.AcctType[loc].CheckForSecurity(0);
						this.petuna.AcctType[loc].Securities[0].MemberID = 0;
						this.petuna.AcctType[loc].Securities[0].MemberIDSpecified = true;
						switch(node.CtrlTagName) 
						{
							case "Client10Percent":
								// No Specified companion is written by this code, so only the
								// boolean itself is stored.
								this.petuna.AcctType[loc].Securities[0].PublicSecurities.Client10Percent = Convert.ToBoolean(node.ElementData);
								break;
							case "PublicCompanyNames":
								this.petuna.AcctType[loc].Securities[0].PublicSecurities.PublicCompanyNames = node.ElementData;
								break;
						}
						break;
					case "2":
					case "3":
					case "4":
						// Member 4, for example, gives index 3 and MemberID 4, which is the same
						// entry the officer, relationship and employer methods use for that
						// member.
						index = member - 1;
						this.petuna.AcctType[loc].CheckForSecurity(index);
						this.petuna.AcctType[loc].Securities[index].MemberID = index + 1;
						this.petuna.AcctType[loc].Securities[index].MemberIDSpecified = true;
						switch(node.CtrlTagName) 
						{
							case "Client10Percent":
								this.petuna.AcctType[loc].Securities[index].PublicSecurities.Client10Percent = Convert.ToBoolean(node.ElementData);
								break;
							case "PublicCompanyNames":
								this.petuna.AcctType[loc].Securities[index].PublicSecurities.PublicCompanyNames = node.ElementData;
								break;
						}
						break;
				}
			}
		}

		/// <summary>
		/// Fills OfficerStatus on the same Securities entry that SetPublicSecurities uses, writing
		/// only its OfficerStatus fields.
		/// </summary>
		private void SetOfficerStatus(int loc, ArrayList ary, int member)
		{
			int index=0;
			foreach (cXMLObject node in ary) 
			{
				switch(member.ToString()) 
				{
					case "0":
						this.petuna.AcctType[loc].CheckForSecurity(0);
						this.petuna.AcctType[loc].Securities[0].MemberID = 0;
						this.petuna.AcctType[loc].Securities[0].MemberIDSpecified = true;
						switch(node.CtrlTagName) 
						{
							case "CurrentlyOfficer":
								this.petuna.AcctType[loc].Securities[0].OfficerStatus.CurrentlyOfficer = Convert.ToBoolean(node.ElementData);
								break;
							case "OfficerCompanyNames":
								this.petuna.AcctType[loc].Securities[0].OfficerStatus.OfficerCompanyNames = node.ElementData;
								break;
						}
						break;
					case "2":
					case "3":
					case "4":
						index = member - 1;
						this.petuna.AcctType[loc].CheckForSecurity(index);
						this.petuna.AcctType[loc].Securities[index].MemberID = index + 1;
						this.petuna.AcctType[loc].Securities[index].MemberIDSpecified = true;
						switch(node.CtrlTagName) 
						{
							case "CurrentlyOfficer":
								this.petuna.AcctType[loc].Securities[index].OfficerStatus.CurrentlyOfficer = Convert.ToBoolean(node.ElementData);
								break;
							case "OfficerCompanyNames":
								this.petuna.AcctType[loc].Securities[index].OfficerStatus.OfficerCompanyNames = node.ElementData;
								break;
						}
						break;
				}
			}
		}

		/// <summary>
		/// Fills ClientCompanyRelationship on the member's Securities entry; two of its tags go one
		/// level deeper, into ClientRelative.
		/// </summary>
		private void SetClientCompanyRelationship(int loc, ArrayList ary, int member)
		{
			int index=0;
			foreach (cXMLObject node in ary) 
			{
				switch(member.ToString()) 
				{
					case "0":
						this.petuna.AcctType[loc].CheckForSecurity(0);
						this.petuna.AcctType[loc].Securities[0].MemberID = 0;
						this.petuna.AcctType[loc].Securities[0].MemberIDSpecified = true;
						switch(node.CtrlTagName) 
						{
							case "IsClientEmployee":
								this.petuna.AcctType[loc].Securities[0].ClientCompanyRelationship.IsClientEmployee = Convert.ToBoolean(node.ElementData);
								break;
							case "IsClientRelativeOfEmployee":
								// IsClientRelativeOfEmployee and RelativeName are stored in the
								// nested ClientRelative object, which is reached without a null
								// check. The other two tags stay on ClientCompanyRelationship
								// itself.
								this.petuna.AcctType[loc].Securities[0].ClientCompanyRelationship.ClientRelative.IsClientRelativeOfEmployee = Convert.ToBoolean(node.ElementData);
								break;
							case "RelativeName":
								this.petuna.AcctType[loc].Securities[0].ClientCompanyRelationship.ClientRelative.RelativeName = node.ElementData;
								break;
							case "IsClientCompanyOfficer":
								this.petuna.AcctType[loc].Securities[0].ClientCompanyRelationship.IsClientCompanyOfficer = Convert.ToBoolean(node.ElementData);
								break;
						}
						break;
					case "2":
					case "3":
					case "4":
						index = member - 1;
						this.petuna.AcctType[loc].CheckForSecurity(index);
						this.petuna.AcctType[loc].Securities[index].MemberID = index + 1;
						this.petuna.AcctType[loc].Securities[index].MemberIDSpecified = true;
						// As in the member 0 branch, the two ClientRelative tags go through one
						// more property, so that object must exist before those tags arrive.
						switch(node.CtrlTagName) 
						{
							case "IsClientEmployee":
								this.petuna.AcctType[loc].Securities[index].ClientCompanyRelationship.IsClientEmployee = Convert.ToBoolean(node.ElementData);
								break;
							case "IsClientRelativeOfEmployee":
								this.petuna.AcctType[loc].Securities[index].ClientCompanyRelationship.ClientRelative.IsClientRelativeOfEmployee = Convert.ToBoolean(node.ElementData);
								break;
							case "RelativeName":
								this.petuna.AcctType[loc].Securities[index].ClientCompanyRelationship.ClientRelative.RelativeName = node.ElementData;
								break;
							case "IsClientCompanyOfficer":
								this.petuna.AcctType[loc].Securities[index].ClientCompanyRelationship.IsClientCompanyOfficer = Convert.ToBoolean(node.ElementData);
								break;
						}
						break;
				}
			}
		}

		/// <summary>
		/// Fills EmployerOfClient on the member's Securities entry. IsNASD sits directly on
		/// EmployerOfClient, and the other tags are split across four nested groups: exchange firm,
		/// member firm, insurance company and bank.
		/// </summary>
		private void SetEmployerOfClient(int loc, ArrayList ary, int member)
		{
			int index=0;
			
			foreach (cXMLObject node in ary) 
			{
				switch(member.ToString()) 
				{
					case "0":
						this.petuna.AcctType[loc].CheckForSecurity(0);
						this.petuna.AcctType[loc].Securities[0].MemberID = 0;
						this.petuna.AcctType[loc].Securities[0].MemberIDSpecified = true;
						switch(node.CtrlTagName) 
						{
							case "IsNASD":
								// Each nested group object is read without a null check, so every
								// group reached by a tag in the list must already exist.
								this.petuna.AcctType[loc].Securities[0].EmployerOfClient.IsNASD = Convert.ToBoolean(node.ElementData);
								break;
							case "IsExchange":
								this.petuna.AcctType[loc].Securities[0].EmployerOfClient.ExchangeFirm.IsExchange = Convert.ToBoolean(node.ElementData);
								break;
							case "ExchangeName":
								this.petuna.AcctType[loc].Securities[0].EmployerOfClient.ExchangeFirm.ExchangeName = node.ElementData;
								break;
							case "IsMember":
								this.petuna.AcctType[loc].Securities[0].EmployerOfClient.MemberFirm.IsMember = Convert.ToBoolean(node.ElementData);
								break;
							case "MemberFirmName":
								this.petuna.AcctType[loc].Securities[0].EmployerOfClient.MemberFirm.MemberFirmName = node.ElementData;
								break;
							case "IsInsuranceCompany":
								// Each group pairs a yes/no flag with free-text details, but the
								// code stores them separately. A name or position is kept even
								// when the matching flag is false or never sent.
								this.petuna.AcctType[loc].Securities[0].EmployerOfClient.InsuranceCompany.IsInsuranceCompany = Convert.ToBoolean(node.ElementData);
								break;
							case "InsurancePosition":
								this.petuna.AcctType[loc].Securities[0].EmployerOfClient.InsuranceCompany.InsurancePosition = node.ElementData;
								break;
							case "InsuranceCompanyName":
								this.petuna.AcctType[loc].Securities[0].EmployerOfClient.InsuranceCompany.InsuranceCompanyName = node.ElementData;
								break;
							case "IsBank":
								this.petuna.AcctType[loc].Securities[0].EmployerOfClient.Bank.IsBank = Convert.ToBoolean(node.ElementData);
								break;
							case "BankPosition":
								this.petuna.AcctType[loc].Securities[0].EmployerOfClient.Bank.BankPosition = node.ElementData;
								break;
							case "BankCompanyName":
								this.petuna.AcctType[loc].Securities[0].EmployerOfClient.Bank.BankCompanyName = node.ElementData;
								break;
						}
						break;
					case "2":
					case "3":
					case "4":
						// Member 3 gives Securities[2] with MemberID 3; the tag list below must
						// stay in step with the member 0 branch.
						index = member - 1;
						this.petuna.AcctType[loc].CheckForSecurity(index);
						this.petuna.AcctType[loc].Securities[index].MemberID = index + 1;
						this.petuna.AcctType[loc].Securities[index].MemberIDSpecified = true;
						switch(node.CtrlTagName) 
						{
							case "IsNASD":
								this.petuna.AcctType[loc].Securities[index].EmployerOfClient.IsNASD = Convert.ToBoolean(node.ElementData);
								break;
							case "IsExchange":
								this.petuna.AcctType[loc].Securities[index].EmployerOfClient.ExchangeFirm.IsExchange = Convert.ToBoolean(node.ElementData);
								break;
							case "ExchangeName":
								this.petuna.AcctType[loc].Securities[index].EmployerOfClient.ExchangeFirm.ExchangeName = node.ElementData;
								break;
							case "IsMember":
								this.petuna.AcctType[loc].Securities[index].EmployerOfClient.MemberFirm.IsMember = Convert.ToBoolean(node.ElementData);
								break;
							case "MemberFirmName":
								this.petuna.AcctType[loc].Securities[index].EmployerOfClient.MemberFirm.MemberFirmName = node.ElementData;
								break;
							case "IsInsuranceCompany":
								this.petuna.AcctType[loc].Securities[index].EmployerOfClient.InsuranceCompany.IsInsuranceCompany = Convert.ToBoolean(node.ElementData);
								break;
							case "InsurancePosition":
								this.petuna.AcctType[loc].Securities[index].EmployerOfClient.InsuranceCompany.InsurancePosition = node.ElementData;
								break;
							case "InsuranceCompanyName":
								this.petuna.AcctType[loc].Securities[index].EmployerOfClient.InsuranceCompany.InsuranceCompanyName = node.ElementData;
								break;
							case "IsBank":
								this.petuna.AcctType[loc].Securities[index].EmployerOfClient.Bank.IsBank = Convert.ToBoolean(node.ElementData);
								break;
							case "BankPosition":
								this.petuna.AcctType[loc].Securities[index].EmployerOfClient.Bank.BankPosition = node.ElementData;
								break;
							case "BankCompanyName":
								this.petuna.AcctType[loc].Securities[index].EmployerOfClient.Bank.BankCompanyName = node.ElementData;
								break;
						}
						break;
				}
			}
		}

		/// <summary>
		/// Fills PhoneNumber on the member's Contacts entry. Every phone field is stored as the raw
		/// string, so formatting, extensions and empty values pass through unchanged.
		/// </summary>
		private void SetContactPhoneNumbers(int loc, ArrayList ary, int member)
		{
			int index=0;
			foreach (cXMLObject node in ary) 
			{
				switch(member.ToString()) 
				{
					case "0":
						// CheckForContact is the setup call this method shares with
						// SetPreferredContactMethod, so both write into the same Contacts entry
						// for a given loc and member.
						this.petuna.AcctType[loc].CheckForContact(0);
						this.petuna.AcctType[loc].Contacts[0].MemberID = 0;
						this.petuna.AcctType[loc].Contacts[0].MemberIDSpecified = true;
						switch(node.CtrlTagName) 
						{
							case "Home":
								this.petuna.AcctType[loc].Contacts[0].PhoneNumber.Home = node.ElementData;
								break;
							case "Work":
								this.petuna.AcctType[loc].Contacts[0].PhoneNumber.Work = node.ElementData;
								break;
							case "WorkExt":
								this.petuna.AcctType[loc].Contacts[0].PhoneNumber.WorkExt = node.ElementData;
								break;
							case "Mobile":
								this.petuna.AcctType[loc].Contacts[0].PhoneNumber.Mobile = node.ElementData;
								break;
							case "Fax":
								this.petuna.AcctType[loc].Contacts[0].PhoneNumber.Fax = node.ElementData;
								break;
						}
						break;
					case "2":
					case "3":
					case "4":
						// Member 2 gives Contacts[1] with MemberID 2.
						index = member - 1;
						this.petuna.AcctType[loc].CheckForContact(index);
						this.petuna.AcctType[loc].Contacts[index].MemberID = index + 1;
						this.petuna.AcctType[loc].Contacts[index].MemberIDSpecified = true;
						switch(node.CtrlTagName) 
						{
							case "Home":
								this.petuna.AcctType[loc].Contacts[index].PhoneNumber.Home = node.ElementData;
								break;
							case "Work":
								this.petuna.AcctType[loc].Contacts[index].PhoneNumber.Work = node.ElementData;
								break;
							case "WorkExt":
								this.petuna.AcctType[loc].Contacts[index].PhoneNumber.WorkExt = node.ElementData;
								break;
							case "Mobile":
								this.petuna.AcctType[loc].Contacts[index].PhoneNumber.Mobile = node.ElementData;
								break;
							case "Fax":
								this.petuna.AcctType[loc].Contacts[index].PhoneNumber.Fax = node.ElementData;
								break;
						}
						break;
				}
			}
		}

		/// <summary>
		/// Fills PreferredContactMethod on the same Contacts entry as SetContactPhoneNumbers. Mail,
		/// Phone, Email and InvestmentEmail are parsed as booleans, and the other three tags are
		/// stored as strings.
		/// </summary>
		private void SetPreferredContactMethod(int loc, ArrayList ary, int member)
		{
			int index=0;
			foreach (cXMLObject node in ary) 
			{
				switch(member.ToString()) 
				{
					case "0":
						this.petuna.AcctType[loc].CheckForContact(0);
						this.petuna.AcctType[loc].Contacts[0].MemberID = 0;
						this.petuna.AcctType[loc].Contacts[0].MemberIDSpecified = true;
						switch(node.CtrlTagName) 
						{
							case "Mail":
								// The Mail, Phone and Email flags are parsed from the answer
								// text, so the tag and its value both count.
								this.petuna.AcctType[loc].Contacts[0].PreferredContactMethod.Mail = Convert.ToBoolean(node.ElementData);
								break;
							// The Phone tag here is a yes/no preference, unlike the Phone tag in
							// SetCPAInformation, which holds a number as text. A phone number sent
							// to this method would make Convert.ToBoolean throw, so each method
							// must receive only the nodes meant for its own section.
							case "Phone":
								this.petuna.AcctType[loc].Contacts[0].PreferredContactMethod.Phone = Convert.ToBoolean(node.ElementData);
								break;
							case "Email":
								this.petuna.AcctType[loc].Contacts[0].PreferredContactMethod.Email = Convert.ToBoolean(node.ElementData);
								break;
							case "BestContactTime":
								// BestContactTime, PreferredAddress and PreferredLocation are kept
								// as received text; nothing here ties them to the address or phone
								// fields stored elsewhere.
								this.petuna.AcctType[loc].Contacts[0].PreferredContactMethod.BestContactTime = node.ElementData;
								break;
							case "PreferredAddress":
								this.petuna.AcctType[loc].Contacts[0].PreferredContactMethod.PreferredAddress = node.ElementData;
								break;
							case "PreferredLocation":
								this.petuna.AcctType[loc].Contacts[0].PreferredContactMethod.PreferredLocation = node.ElementData;
								break;
							case "InvestmentEmail":
								this.petuna.AcctType[loc].Contacts[0].PreferredContactMethod.InvestmentEmail = Convert.ToBoolean(node.ElementData);
								break;
						}
						break;
					case "2":
					case "3":
					case "4":
						// Member 4 writes Contacts[3] with MemberID 4, following the same rule as
						// the other methods.
						index = member - 1;
						this.petuna.AcctType[loc].CheckForContact(index);
						this.petuna.AcctType[loc].Contacts[index].MemberID = index + 1;
						this.petuna.AcctType[loc].Contacts[index].MemberIDSpecified = true;
						switch(node.CtrlTagName) 
						{
							// Each contact flag is set on its own and none clears another, so
							// several can end up true at once.
							case "Mail":
								this.petuna.AcctType[loc].Contacts[index].PreferredContactMethod.Mail = Convert.ToBoolean(node.ElementData);
								break;
							case "Phone":
								this.petuna.AcctType[loc].Contacts[index].PreferredContactMethod.Phone = Convert.ToBoolean(node.ElementData);
								break;
							case "Email":
								this.petuna.AcctType[loc].Contacts[index].PreferredContactMethod.Email = Convert.ToBoolean(node.ElementData);
								break;
							case "BestContactTime":
								this.petuna.AcctType[loc].Contacts[index].PreferredContactMethod.BestContactTime = node.ElementData;
								break;
							case "PreferredAddress":
								this.petuna.AcctType[loc].Contacts[index].PreferredContactMethod.PreferredAddress = node.ElementData;
								break;
							case "PreferredLocation":
								this.petuna.AcctType[loc].Contacts[index].PreferredContactMethod.PreferredLocation = node.ElementData;
								break;
							case "InvestmentEmail":
								this.petuna.AcctType[loc].Contacts[index].PreferredContactMethod.InvestmentEmail = Convert.ToBoolean(node.ElementData);
								break;
						}
						break;
				}
			}
		}
	}
}
