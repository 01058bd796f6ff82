/*
 * Copies parsed XML values into the account records held in petuna.AcctType, one field per call.
 * Each setter takes an account index loc and a cXMLObject: CtrlTagName picks the target field and
 * ElementData is the value written. SetAllNamesData first switches on AttrData to choose which
 * name record receives the value. Before casting and writing to that record, it calls
 * Names.CheckForItem with the type name and slot. The account-detail setters write straight into
 * AccountDetail sub-objects, and the options and instructions setters also have an ArrayList
 * overload that applies the same mapping to every element in order; tags and member codes that
 * match no case are ignored.
 */
using System;
using System.Collections;
using WizardXMLBinary;
using XMLTypes;

namespace WizardClassCreator
{
	public partial class ClassCreator
	{
		#region "Names"
		#region  SetAllNamesData(int, cXMLObject)
		/// <summary>
		/// Routes one parsed value into a name record of account loc. AttrData is a member code
		/// that picks the record: 1 is the primary, 2 to 5 are Items slots, and 6 and 12 are one
		/// slot each. CtrlTagName picks the field and ElementData is the string stored, so one call
		/// changes at most one field plus that record's MemberID. loc must be a valid index into
		/// petuna.AcctType.
		/// </summary>
		private void SetAllNamesData(int loc, XMLTypes.cXMLObject obj)
		{
			// AttrData is compared as an exact string, so a value such as "01" or " 1" matches no
			// case and the call does nothing.
			switch(obj.AttrData)
			{
				case "1": //Primary NAme
					// AttrData is "1" here, so MemberID becomes 1. MemberID and MemberIDSpecified
					// are rewritten on every call for this record, even when CtrlTagName matches
					// no field below, so repeated calls leave them unchanged.
					petuna.AcctType[loc].Names.PrimaryName.MemberID = Convert.ToInt32(obj.AttrData);
					petuna.AcctType[loc].Names.PrimaryName.MemberIDSpecified = true;
					// In this mapping the primary record takes no tax or phone fields, but it does
					// take CostBasis and the two short names, which no other record here takes.
					switch(obj.CtrlTagName)
					{
						case "FirstName":
							petuna.AcctType[loc].Names.PrimaryName.Name.FirstName = obj.ElementData;
							break;
						case "MiddleInitial":
							petuna.AcctType[loc].Names.PrimaryName.Name.MiddleInitial = obj.ElementData;
							break;
						case "LastName":
							petuna.AcctType[loc].Names.PrimaryName.Name.LastName = obj.ElementData;
							break;
						case "Suffix":
							petuna.AcctType[loc].Names.PrimaryName.Name.Suffix = obj.ElementData;
							break;
						case "Addr1":
							petuna.AcctType[loc].Names.PrimaryName.Address.Addr1 = obj.ElementData;
							break;
						case "Addr2":
							petuna.AcctType[loc].Names.PrimaryName.Address.Addr2 = obj.ElementData;
							break;
						case "City":
							petuna.AcctType[loc].Names.PrimaryName.Address.City = obj.ElementData;
							break;
						case "State":
							petuna.AcctType[loc].Names.PrimaryName.Address.StateCountry = obj.ElementData;
							break;
						case "ZipCode":
							petuna.AcctType[loc].Names.PrimaryName.Address.ZipCode = obj.ElementData;
							break;
						case "Apt":
							petuna.AcctType[loc].Names.PrimaryName.Address.Apt = obj.ElementData;
							break;
						case "CountryOfResidence":
							petuna.AcctType[loc].Names.PrimaryName.Address.CountryOfResidence = obj.ElementData;
							break;
						case "CountryOfCitizenship":
							petuna.AcctType[loc].Names.PrimaryName.CountryOfCitizenship = obj.ElementData;
							break;
						case "DateOfBirth":
							petuna.AcctType[loc].Names.PrimaryName.DateOfBirth = obj.ElementData;
							break;
						case "CostBasis":
							petuna.AcctType[loc].Names.PrimaryName.CostBasis = obj.ElementData;
							break;
						case "ShortName1":
							petuna.AcctType[loc].Names.PrimaryName.ShortName1 = obj.ElementData;
							break;
						case "ShortName2":
							petuna.AcctType[loc].Names.PrimaryName.ShortName2 = obj.ElementData;
							break;
					}
					break;
				case "2": case "3": case "4": case "5": //SpouseHolder
					// Maps codes 2 to 5 onto Items slots 0 to 3. For example, AttrData "4" gives
					// holderSlot 2 and MemberID 4, so each code keeps its own slot.
					int holderSlot = Convert.ToInt32(obj.AttrData) -2;
					// CheckForItem runs before any cast so that holderSlot exists as a
					// SpouseHolderName. The cast on the next lines depends on that type being in
					// that slot.
					petuna.AcctType[loc].Names.CheckForItem("SpouseHolderName",holderSlot);
					((SpouseHolderName)petuna.AcctType[loc].Names.Items[holderSlot]).MemberID = Convert.ToInt32(obj.AttrData);
					((SpouseHolderName)petuna.AcctType[loc].Names.Items[holderSlot]).MemberIDSpecified = true;
					// Each branch recasts Items[holderSlot] instead of holding a local, so every
					// write goes to whatever object sits in that slot at that moment.
					switch(obj.CtrlTagName)
					{
						case "FirstName":
							((SpouseHolderName)petuna.AcctType[loc].Names.Items[holderSlot]).Name.FirstName = obj.ElementData;
							break;
						case "MiddleInitial":
							((SpouseHolderName)petuna.AcctType[loc].Names.Items[holderSlot]).Name.MiddleInitial = obj.ElementData;
							break;
						case "LastName":
							((SpouseHolderName)petuna.AcctType[loc].Names.Items[holderSlot]).Name.LastName = obj.ElementData;
							break;
						case "Suffix":
							((SpouseHolderName)petuna.AcctType[loc].Names.Items[holderSlot]).Name.Suffix = obj.ElementData;
							break;
						case "Addr1":
							((SpouseHolderName)petuna.AcctType[loc].Names.Items[holderSlot]).Address.Addr1 = obj.ElementData;
							break;
						case "Addr2":
							((SpouseHolderName)petuna.AcctType[loc].Names.Items[holderSlot]).Address.Addr2 = obj.ElementData;
							break;
						case "City":
							((SpouseHolderName)petuna.AcctType[loc].Names.Items[holderSlot]).Address.City = obj.ElementData;
							break;
						case "State":
							((SpouseHolderName)petuna.AcctType[loc].Names.Items[holderSlot]).Address.StateCountry = obj.ElementData;
							break;
						case "ZipCode":
							((SpouseHolderName)petuna.AcctType[loc].Names.Items[holderSlot]).Address.ZipCode = obj.ElementData;
							break;
						case "Apt":
							((SpouseHolderName)petuna.AcctType[loc].Names.Items[holderSlot]).Address.Apt = obj.ElementData;
							break;
						case "CountryOfResidence":
							((SpouseHolderName)petuna.AcctType[loc].Names.Items[holderSlot]).Address.CountryOfResidence = obj.ElementData;
							break;
						case "CountryOfCitizenship":
							((SpouseHolderName)petuna.AcctType[loc].Names.Items[holderSlot]).CountryOfCitizenship = obj.ElementData;
							break;
						case "DateOfBirth":
							((SpouseHolderName)petuna.AcctType[loc].Names.Items[holderSlot]).DateOfBirth = obj.ElementData;
							break;
						// Unlike the primary record, this record takes a tax type and number, both
						// stored under its SSNTaxID.
						case "TaxType":
							((SpouseHolderName)petuna.AcctType[loc].Names.Items[holderSlot]).SSNTaxID.TaxType = obj.ElementData;
							break;
						case "TaxNumber":
							((SpouseHolderName)petuna.AcctType[loc].Names.Items[holderSlot]).SSNTaxID.TaxNumber = obj.ElementData;
							break;
					}
					break;
				case "6": //Beneficiaries
					// Only "6" reaches this branch, so beneficiarySlot is always 0. CheckForItem runs before
					// the cast so that Names.Items[0] exists as a BeneficiaryName.
					int beneficiarySlot = Convert.ToInt32(obj.AttrData) - 6;
					// The MemberID written next is 6 while the object sits in slot 0, so the
					// member code is kept on the record rather than implied by its position.
					petuna.AcctType[loc].Names.CheckForItem("BeneficiaryName",beneficiarySlot);
					((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).MemberID = Convert.ToInt32(obj.AttrData);
					((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).MemberIDSpecified = true;
					// Relationship, TypeOfRelationship and SharePercentage are taken only by this
					// record; it has no CountryOfCitizenship case.
					switch(obj.CtrlTagName)
					{
						case "FirstName":
							((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).Name.FirstName = obj.ElementData;
							break;
						case "MiddleInitial":
							((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).Name.MiddleInitial = obj.ElementData;
							break;
						case "LastName":
							((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).Name.LastName = obj.ElementData;
							break;
						case "Suffix":
							((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).Name.Suffix = obj.ElementData;
							break;
						case "Addr1":
							((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).Address.Addr1 = obj.ElementData;
							break;
						case "Addr2":
							((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).Address.Addr2 = obj.ElementData;
							break;
						case "City":
							((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).Address.City = obj.ElementData;
							break;
						case "State":
							((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).Address.StateCountry = obj.ElementData;
							break;
						case "ZipCode":
							((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).Address.ZipCode = obj.ElementData;
							break;
						case "Apt":
							((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).Address.Apt = obj.ElementData;
							break;
						case "CountryOfResidence":
							((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).Address.CountryOfResidence = obj.ElementData;
							break;
						case "TaxType":
							((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).SSNTaxID.TaxType = obj.ElementData;
							break;
						case "TaxNumber":
							((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).SSNTaxID.TaxNumber = obj.ElementData;
							break;
						case "DateOfBirth":
							((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).DateOfBirth = obj.ElementData;
							break;
						case "Relationship":
							((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).Relationship = obj.ElementData;
							break;
						// The TypeOfRelationship tag is stored in TypeOfBeneficiary, so here the
						// XML tag and the property name differ.
						case "TypeOfRelationship":
							((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).TypeOfBeneficiary = obj.ElementData;
							break;
						// SharePercentage is kept as the raw string; this method does no numeric
						// parsing or range check on it.
						case "SharePercentage":
							((BeneficiaryName)petuna.AcctType[loc].Names.Items[beneficiarySlot]).SharePercentage = obj.ElementData;
							break;
					}
					break;
				// Code "12" is the last member code handled; codes 7 through 11 and any above 12
				// reach no case and change nothing.
				case "12": //AssociateName
					// Only "12" reaches this branch, so associateSlot is always 0. CheckForItem runs before
					// the cast so that Names.Items[0] exists as an AssociatesName.
					int associateSlot = Convert.ToInt32(obj.AttrData) - 12;
					// MemberID is later set to 12 while the object sits in slot 0, so the code is
					// recorded on the object itself.
					petuna.AcctType[loc].Names.CheckForItem("AssociatesName",associateSlot);
					((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).MemberID = Convert.ToInt32(obj.AttrData);
					((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).MemberIDSpecified = true;
					// Only this record type takes phone numbers, written to PhoneNumber; it has no
					// DateOfBirth or CountryOfCitizenship case.
					switch(obj.CtrlTagName)
					{
						case "FirstName":
							((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).Name.FirstName = obj.ElementData;
							break;
						case "MiddleInitial":
							((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).Name.MiddleInitial = obj.ElementData;
							break;
						case "LastName":
							((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).Name.LastName = obj.ElementData;
							break;
						case "Suffix":
							((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).Name.Suffix = obj.ElementData;
							break;
						case "Addr1":
							((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).Address.Addr1 = obj.ElementData;
							break;
						case "Addr2":
							((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).Address.Addr2 = obj.ElementData;
							break;
						case "City":
							((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).Address.City = obj.ElementData;
							break;
						case "State":
							((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).Address.StateCountry = obj.ElementData;
							break;
						case "ZipCode":
							((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).Address.ZipCode = obj.ElementData;
							break;
						case "Apt":
							((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).Address.Apt = obj.ElementData;
							break;
						case "CountryOfResidence":
							((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).Address.CountryOfResidence = obj.ElementData;
							break;
						case "TaxType":
							((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).SSNTaxID.TaxType = obj.ElementData;
							break;
						case "TaxNumber":
							((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).SSNTaxID.TaxNumber = obj.ElementData;
							break;
						case "Home":
							((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).PhoneNumber.Home = obj.ElementData;
							break;
						case "Work":
							((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).PhoneNumber.Work = obj.ElementData;
							break;
						case "WorkExt":
							((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).PhoneNumber.WorkExt = obj.ElementData;
							break;
						case "Mobile":
							((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).PhoneNumber.Mobile = obj.ElementData;
							break;
						case "Fax":
							((AssociatesName)petuna.AcctType[loc].Names.Items[associateSlot]).PhoneNumber.Fax = obj.ElementData;
							break;
					}

					break;
			}
		}

		#endregion
		#endregion
		#region "Account Detail"

		#region "AccountDetailOptions"
		#region SetAccountDetailOptions(int, cXMLObject)
		/// <summary>
		/// Sets one AccountDetailOptions field of account loc from a single parsed value; tags
		/// other than Options and OptionLevel are ignored.
		/// </summary>
		private void SetAccountDetailOptions(int loc, XMLTypes.cXMLObject obj)
		{
			switch(obj.CtrlTagName)
			{
				case "Options":
					// Convert.ToBoolean accepts only "True" or "False", case-insensitive and with
					// surrounding whitespace allowed, and returns false for null. Any other text,
					// such as "1" or "yes", throws FormatException, which ends the call with the
					// field unchanged.
					petuna.AcctType[loc].AccountDetail.AccountDetailOptions.Options = Convert.ToBoolean(obj.ElementData);
					break;
				case "OptionLevel":
					petuna.AcctType[loc].AccountDetail.AccountDetailOptions.OptionLevel = obj.ElementData;
					break;
			}
		}
		#endregion
		#region SetAccountDetailOptions(int, ArrayList)
		/// <summary>
		/// Applies the same mapping as the single-object overload to each element of ary in list
		/// order, so when a tag appears twice the later value wins. Every element must be a
		/// cXMLObject or the foreach cast throws InvalidCastException; an empty list changes
		/// nothing.
		/// </summary>
		private void SetAccountDetailOptions(int loc, ArrayList ary)
		{
			// An exception on one element stops the loop but leaves in place the fields already
			// set by earlier elements.
			foreach(XMLTypes.cXMLObject obj in ary)
			{
				switch(obj.CtrlTagName)
				{
					case "Options":
						petuna.AcctType[loc].AccountDetail.AccountDetailOptions.Options = Convert.ToBoolean(obj.ElementData);
						break;
					case "OptionLevel":
						petuna.AcctType[loc].AccountDetail.AccountDetailOptions.OptionLevel = obj.ElementData;
						break;
				}
			}
		}
		#endregion
		#endregion
		#region "AccountInstructions"

		#region SetAccountInstructions(cXMLObject)
		/// <summary>
		/// Writes one AccountInstructions field of account loc. Five tags are stored as strings,
		/// and two, ReinvestPrincipal and Receive1099, are parsed as booleans.
		/// </summary>
		private void SetAccountInstructions(int loc, XMLTypes.cXMLObject obj)
		{
			switch(obj.CtrlTagName)
			{
				case "Stock":
					petuna.AcctType[loc].AccountDetail.AccountInstructions.Stock = obj.ElementData;
					break;
				case "Cash":
					petuna.AcctType[loc].AccountDetail.AccountInstructions.Cash = obj.ElementData;
					break;
				case "Dividend":
					petuna.AcctType[loc].AccountDetail.AccountInstructions.Dividend = obj.ElementData;
					break;
				case "Reinvestment":
					petuna.AcctType[loc].AccountDetail.AccountInstructions.Reinvestment = obj.ElementData;
					break;
				case "InvestmentStyle":
					petuna.AcctType[loc].AccountDetail.AccountInstructions.InvestmentStyle = obj.ElementData;
					break;
				case "ReinvestPrincipal":
					// A FormatException from Convert.ToBoolean here leaves ReinvestPrincipal at
					// its previous value; the same holds for Receive1099 below.
					petuna.AcctType[loc].AccountDetail.AccountInstructions.ReinvestPrincipal = Convert.ToBoolean(obj.ElementData);
					break;
				case "Receive1099":
					petuna.AcctType[loc].AccountDetail.AccountInstructions.Receive1099 = Convert.ToBoolean(obj.ElementData);
					break;
			}
		}
		#endregion
		#region SetAccountInstructions(ArrayList ary)
		/// <summary>
		/// List form of the instructions setter: it uses the same tag mapping, applied element by
		/// element in order, and later duplicates overwrite earlier ones.
		/// </summary>
		private void SetAccountInstructions(int loc, ArrayList ary)
		{
			// As in the options list overload, each item must be a cXMLObject for this foreach
			// cast to succeed.
			foreach(XMLTypes.cXMLObject obj in ary)
			{
				switch(obj.CtrlTagName)
				{
					case "Stock":
						petuna.AcctType[loc].AccountDetail.AccountInstructions.Stock = obj.ElementData;
						break;
					case "Cash":
						petuna.AcctType[loc].AccountDetail.AccountInstructions.Cash = obj.ElementData;
						break;
					case "Dividend":
						petuna.AcctType[loc].AccountDetail.AccountInstructions.Dividend = obj.ElementData;
						break;
					case "Reinvestment":
						petuna.AcctType[loc].AccountDetail.AccountInstructions.Reinvestment = obj.ElementData;
						break;
					case "InvestmentStyle":
						petuna.AcctType[loc].AccountDetail.AccountInstructions.InvestmentStyle = obj.ElementData;
						break;
					case "ReinvestPrincipal":
						petuna.AcctType[loc].AccountDetail.AccountInstructions.ReinvestPrincipal = Convert.ToBoolean(obj.ElementData);
						break;
					case "Receive1099":
						petuna.AcctType[loc].AccountDetail.AccountInstructions.Receive1099 = Convert.ToBoolean(obj.ElementData);
						break;
				}
			}
		}
		#endregion
		#endregion
		#region "AccountInformation"


		#region SetAccountInformation(int loc, cXMLObject obj)
		/// <summary>
		/// Writes one AccountInformation field of account loc. This section has only a
		/// single-object form, and it is the one setter in this class part that also changes fields
		/// on the account record itself.
		/// </summary>
		private void SetAccountInformation(int loc, XMLTypes.cXMLObject obj)
		{
			switch(obj.CtrlTagName)
			{
				// Number feeds three places, AccountInformation.Number, the account's
				// AccountNumber and its AccountID, each set to the same string. For example,
				// ElementData "A100" leaves all three holding "A100" with both Specified flags
				// true, so any change here must keep the three in step.
				case "Number":
					petuna.AcctType[loc].AccountDetail.AccountInformation.Number = obj.ElementData;
					petuna.AcctType[loc].AccountNumber = obj.ElementData;
					petuna.AcctType[loc].AccountNumberSpecified = true;
					petuna.AcctType[loc].AccountID = obj.ElementData;
					petuna.AcctType[loc].AccountIDSpecified = true;
					break;
				case "Type":
					petuna.AcctType[loc].AccountDetail.AccountInformation.Type = obj.ElementData;
					break;
				case "Managed":
					petuna.AcctType[loc].AccountDetail.AccountInformation.Managed = Convert.ToBoolean(obj.ElementData);
					break;
				case "Plan":
					petuna.AcctType[loc].AccountDetail.AccountInformation.Plan = obj.ElementData;
					break;
				case "BusinessType":
					petuna.AcctType[loc].AccountDetail.AccountInformation.BusinessType = obj.ElementData;
					break;
				case "RepNumber":
					petuna.AcctType[loc].AccountDetail.AccountInformation.RepNumber = obj.ElementData;
					break;
				case "TaxNumber":
					// These TaxNumber and TaxType tags go to the account-level SSNTaxID, which is
					// separate from the per-person SSNTaxID that SetAllNamesData sets under the
					// same tag names.
					petuna.AcctType[loc].AccountDetail.AccountInformation.SSNTaxID.TaxNumber = obj.ElementData;
					break;
				case "TaxType":
					petuna.AcctType[loc].AccountDetail.AccountInformation.SSNTaxID.TaxType = obj.ElementData;
					break;
				case "HowAcquired":
					petuna.AcctType[loc].AccountDetail.AccountInformation.HowAcquired = obj.ElementData;
					break;
				case "AcquiredExplanation":
					petuna.AcctType[loc].AccountDetail.AccountInformation.AcquiredExplanation = obj.ElementData;
					break;
				case "AccountResidency":
					petuna.AcctType[loc].AccountDetail.AccountInformation.AccountResidency = obj.ElementData;
					break;
				case "InitialTransaction":
					petuna.AcctType[loc].AccountDetail.AccountInformation.InitialTransaction = obj.ElementData;
					break;
				case "BEN":
					// Each of the four W8 tags sets its own boolean on AccountInformation.W8, so
					// more than one can be true at once; all use the same Convert.ToBoolean
					// parsing.
					petuna.AcctType[loc].AccountDetail.AccountInformation.W8.BEN = Convert.ToBoolean(obj.ElementData);
					break;
				case "CI":
					petuna.AcctType[loc].AccountDetail.AccountInformation.W8.CI = Convert.ToBoolean(obj.ElementData);
					break;
				case "EXP":
					petuna.AcctType[loc].AccountDetail.AccountInformation.W8.EXP = Convert.ToBoolean(obj.ElementData);
					break;
				case "IMY":
					petuna.AcctType[loc].AccountDetail.AccountInformation.W8.IMY = Convert.ToBoolean(obj.ElementData);
					break;
				// Unrecognised tags land here and change nothing, matching the silent fall-through
				// of the other setters.
				default:
					break;
			}
		}
		#endregion

		#endregion
		#endregion
	}
}
