/*
 * Copies flat form data into the account model held in petuna. Each cXMLObject in the list carries
 * a member code in AttrData, a field tag in CtrlTagName and a value in ElementData, and is written
 * into one name record of AcctType[loc].Names. The outer switch picks the record from the member
 * code: the primary name, a spouse/holder slot, a beneficiary or an associate, with an Items index
 * derived by subtracting that group's base code. The inner switch then routes the value to the
 * field named by the tag. Items are applied in list order, so a later item with the same member
 * and tag overwrites an earlier one, and codes or tags with no case are skipped without error.
 */
using System;
using System.Collections;

namespace WizardClassCreator
{
	public partial class ClassCreator
	{
		/// <summary>
		/// Writes every recognised item of ary into the Names block of account loc, which must be a
		/// valid index into petuna.AcctType. Nothing is returned; all results land in petuna, so
		/// callers see the changes through that shared object.
		/// </summary>
		private void SetAllNamesData(int loc, ArrayList ary) 
		{
			// Slot index into Names.Items. It is reassigned in each branch before use, so no value
			// carries over from one item to the next.
			int i=0;

			// The foreach casts each element to cXMLObject, so an element of any other type throws
			// InvalidCastException and stops the loop partway. Items already applied stay applied.
			foreach(XMLTypes.cXMLObject item in ary )
			{
				// The member code is compared as a string, so only exact matches such as "1" or
				// "12" are handled. Values like "01" or " 1" fall to the default and are ignored.
				switch (item.AttrData)
				{
					case "1":	//PrimaryName 
					{ 
						// Convert.ToInt32("1") gives 1 here, because only that code reaches this
						// branch. The ID and its Specified flag are set again for every
						// primary-name item, which is harmless because the value never changes.
						petuna.AcctType[loc].Names.PrimaryName.MemberID = Convert.ToInt32(item.AttrData);
						petuna.AcctType[loc].Names.PrimaryName.MemberIDSpecified =true;
						// Each tag writes one field. A tag with no case still leaves MemberID and
						// MemberIDSpecified set by the two lines above.
						switch (item.CtrlTagName)
						{
							case "FirstName":
							{
								petuna.AcctType[loc].Names.PrimaryName.Name.FirstName=item.ElementData;
								break;
							}
							case "MiddleInitial":
							{
								petuna.AcctType[loc].Names.PrimaryName.Name.MiddleInitial =item.ElementData;
								break;
							}
							case "LastName":
							{
								petuna.AcctType[loc].Names.PrimaryName.Name.LastName=item.ElementData;
								break;
							}
							case "Suffix":
							{
								petuna.AcctType[loc].Names.PrimaryName.Name.Suffix=item.ElementData;
								break;
							}		
							case "Addr1":
							{
								petuna.AcctType[loc].Names.PrimaryName.Address.Addr1=item.ElementData;
								break;
							}
							case "Addr2":
							{
								petuna.AcctType[loc].Names.PrimaryName.Address.Addr2=item.ElementData;
								break;
							}
							case "City":
							{
								petuna.AcctType[loc].Names.PrimaryName.Address.City =item.ElementData;
								break;
							}
							case "State":
							{
								petuna.AcctType[loc].Names.PrimaryName.Address.StateCountry=item.ElementData;
								break;
							}
							case "ZipCode":
							{
								petuna.AcctType[loc].Names.PrimaryName.Address.ZipCode=item.ElementData;
								break;
							}
							case "Apt":
							{
								petuna.AcctType[loc].Names.PrimaryName.Address.Apt=item.ElementData;
								break;
							}
							case "CountryOfResidence":
							{
								petuna.AcctType[loc].Names.PrimaryName.Address.CountryOfResidence=item.ElementData;
								break;
							}
							case "CountryOfCitizenship":
							{
								// CountryOfCitizenship sits on the name record itself rather than
								// under Address, unlike CountryOfResidence.
								petuna.AcctType[loc].Names.PrimaryName.CountryOfCitizenship=item.ElementData;
								break;
							}
							case "DateOfBirth":
							{
								petuna.AcctType[loc].Names.PrimaryName.DateOfBirth =item.ElementData;
								break;
							}
							case "CostBasis":
							{
								petuna.AcctType[loc].Names.PrimaryName.CostBasis=item.ElementData;
								break;
							}
							case "ShortName1":
							{
								petuna.AcctType[loc].Names.PrimaryName.ShortName1=item.ElementData;
								break;
							}
							case "ShortName2":
							{
								petuna.AcctType[loc].Names.PrimaryName.ShortName2=item.ElementData;
								break;
							}
					
							// Tags meant for other member kinds, such as TaxType or the phone
							// fields, are dropped here for the primary name.
							default:
							{
								break;
							}
						}
				
						break;
					}
					// Codes "2" to "5" share one branch and are told apart only by the index
					// derived from the code.
					case "2":	//Spouse
					case "3":
					case "4":	
					case "5":                      
					{  
						// Index derivation: "2" gives i = 0, "3" gives 1, "4" gives 2, and "5"
						// gives 3.
						i=Convert.ToInt32(item.AttrData)-2;
						// This is called before Items[i] is cast. If the element at i is not a
						// SpouseHolderName when the cast runs, the cast throws
						// InvalidCastException.
						petuna.AcctType[loc].Names.CheckForItem("SpouseHolderName",i);
						((WizardXMLBinary.SpouseHolderName)(petuna.AcctType[loc].Names.Items[i])).MemberID = Convert.ToInt32(item.AttrData);
						((WizardXMLBinary.SpouseHolderName)(petuna.AcctType[loc].Names.Items[i])).MemberIDSpecified = true;
						// Spouse/holder records accept TaxType and TaxNumber under SSNTaxID. They
						// do not accept the short names or CostBasis that the primary name takes.
						switch (item.CtrlTagName)
						{
							case "FirstName":
							{
								((WizardXMLBinary.SpouseHolderName)(petuna.AcctType[loc].Names.Items[i])).Name.FirstName =item.ElementData;
								break;
							}
							case "MiddleInitial":
							{
								((WizardXMLBinary.SpouseHolderName)(petuna.AcctType[loc].Names.Items[i])).Name.MiddleInitial=item.ElementData;
								break;
							}
							case "LastName":
							{
								((WizardXMLBinary.SpouseHolderName)(petuna.AcctType[loc].Names.Items[i])).Name.LastName =item.ElementData;
								break;
							}
							case "Suffix":
							{
								((WizardXMLBinary.SpouseHolderName)(petuna.AcctType[loc].Names.Items[i])).Name.Suffix=item.ElementData;
								break;
							}		
							case "Addr1":
							{
								((WizardXMLBinary.SpouseHolderName)(petuna.AcctType[loc].Names.Items[i])).Address.Addr1=item.ElementData;
								break;
							}
							case "Addr2":
							{
								((WizardXMLBinary.SpouseHolderName)(petuna.AcctType[loc].Names.Items[i])).Address.Addr2=item.ElementData;
								break;
							}
							case "City":
							{
								((WizardXMLBinary.SpouseHolderName)(petuna.AcctType[loc].Names.Items[i])).Address.City =item.ElementData;
								break;
							}
							case "State":
							{
								((WizardXMLBinary.SpouseHolderName)(petuna.AcctType[loc].Names.Items[i])).Address.StateCountry=item.ElementData;
								break;
							}
							case "ZipCode":
							{
								((WizardXMLBinary.SpouseHolderName)(petuna.AcctType[loc].Names.Items[i])).Address.ZipCode=item.ElementData;
								break;
							}
							case "Apt":
							{
								((WizardXMLBinary.SpouseHolderName)(petuna.AcctType[loc].Names.Items[i])).Address.Apt=item.ElementData;
								break;
							}
							case "CountryOfResidence":
							{
								((WizardXMLBinary.SpouseHolderName)(petuna.AcctType[loc].Names.Items[i])).Address.CountryOfResidence =item.ElementData;
								break;
							}
							case "CountryOfCitizenship":
							{
								((WizardXMLBinary.SpouseHolderName)(petuna.AcctType[loc].Names.Items[i])).CountryOfCitizenship=item.ElementData;
								break;
							}
							case "DateOfBirth":
							{
								((WizardXMLBinary.SpouseHolderName)(petuna.AcctType[loc].Names.Items[i])).DateOfBirth =item.ElementData;
								break;
							}
							// TaxType and TaxNumber are written as separate items, so SSNTaxID is
							// filled in across two iterations, in whatever order the list supplies
							// them.
							case "TaxType":
							{
								((WizardXMLBinary.SpouseHolderName)(petuna.AcctType[loc].Names.Items[i])).SSNTaxID.TaxType =item.ElementData;
								break;
							}
							case "TaxNumber":
							{
								((WizardXMLBinary.SpouseHolderName)(petuna.AcctType[loc].Names.Items[i])).SSNTaxID.TaxNumber =item.ElementData;
								break;
							}
					
							default:
							{
								break;
							}
						}
						
						break;
					}
					// Only the exact code "6" reaches this branch, so only one beneficiary slot is
					// ever addressed here.
					case "6":	//Beneficiary
					{
						// "6" minus 6 gives i = 0 for every beneficiary item.
						i=Convert.ToInt32(item.AttrData)-6;
						// The slot is checked under the "BeneficiaryName" key before the cast
						// below. The cast throws InvalidCastException if Items[i] holds any other
						// type.
						petuna.AcctType[loc].Names.CheckForItem("BeneficiaryName",i);
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).MemberID = Convert.ToInt32(item.AttrData);
						((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).MemberIDSpecified = true;
						switch (item.CtrlTagName)
						{
							case "FirstName":
							{
								((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).Name.FirstName=item.ElementData;
								break;
							}
							case "MiddleInitial":
							{
								((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).Name.MiddleInitial=item.ElementData;
								break;
							}
							case "LastName":
							{
								((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).Name.LastName=item.ElementData;
								break;
							}
							case "Suffix":
							{
								((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).Name.Suffix=item.ElementData;
								break;
							}		
							case "Addr1":
							{
								((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).Address.Addr1=item.ElementData;
								break;
							}
							case "Addr2":
							{
								((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).Address.Addr2=item.ElementData;
								break;
							}
							case "City":
							{
								((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).Address.City=item.ElementData;
								break;
							}
							case "State":
							{
								((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).Address.StateCountry=item.ElementData;
								break;
							}
							case "ZipCode":
							{
								((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).Address.ZipCode=item.ElementData;
								break;
							}
							case "Apt":
							{
								((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).Address.Apt=item.ElementData;
								break;
							}
							case "CountryOfResidence":
							{
								((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).Address.CountryOfResidence=item.ElementData;
								break;
							}
							case "TaxType":
							{
								((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).SSNTaxID.TaxType =item.ElementData;
								break;
							}
							case "TaxNumber":
							{
								((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).SSNTaxID.TaxNumber =item.ElementData;
								break;
							}
							case "DateOfBirth":
							{
								((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).DateOfBirth =item.ElementData;
								break;
							}
							case "Relationship":
							{
								((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).Relationship=item.ElementData;
								break;
							}
							// The tag name differs from the target: TypeOfRelationship is stored
							// in the TypeOfBeneficiary property.
							case "TypeOfRelationship":
							{
								((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).TypeOfBeneficiary=item.ElementData;
								break;
							}
							// SharePercentage is stored as the raw string from ElementData, with
							// no numeric parsing or range check.
							case "SharePercentage":
							{
								((WizardXMLBinary.BeneficiaryName)petuna.AcctType[loc].Names.Items[i]).SharePercentage =item.ElementData;
								break;
							}
							// A tag literally named "7" is absorbed with no assignment, exactly
							// like the default case below.
							case "7":
							{
								break;
							}
							default:
							{
								break;
							}
						}
						
						break;
					}
					// Only the exact code "12" reaches this branch, and codes 7 to 11 fall to the
					// outer default.
					case "12":	//Associate
					{
						// "12" minus 12 gives i = 0 for every associate item.
						i=Convert.ToInt32(item.AttrData)-12;
						// The slot is checked under the "AssociatesName" key. The casts below
						// throw InvalidCastException if Items[i] holds another type.
						petuna.AcctType[loc].Names.CheckForItem("AssociatesName",i);
						((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).MemberID = Convert.ToInt32(item.AttrData);
						((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).MemberIDSpecified = true;
						switch (item.CtrlTagName)
						{
							case "FirstName":
							{
								((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).Name.FirstName=item.ElementData;
								break;
							}
							case "MiddleInitial":
							{
								((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).Name.MiddleInitial =item.ElementData;
								break;
							}
							case "LastName":
							{
								((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).Name.LastName=item.ElementData;
								break;
							}
							case "Suffix":
							{
								((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).Name.Suffix=item.ElementData;
								break;
							}		
							case "Addr1":
							{
								((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).Address.Addr1=item.ElementData;
								break;
							}
							case "Addr2":
							{
								((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).Address.Addr2=item.ElementData;
								break;
							}
							case "City":
							{
								((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).Address.City =item.ElementData;
								break;
							}
							case "State":
							{
								((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).Address.StateCountry=item.ElementData;
								break;
							}
							case "ZipCode":
							{
								((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).Address.ZipCode=item.ElementData;
								break;
							}
							case "Apt":
							{
								((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).Address.Apt=item.ElementData;
								break;
							}
							case "CountryOfResidence":
							{
								((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).Address.CountryOfResidence=item.ElementData;
								break;
							}
							case "TaxType":
							{
								((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).SSNTaxID.TaxType=item.ElementData;
								break;
							}
							case "TaxNumber":
							{
								((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).SSNTaxID.TaxNumber=item.ElementData;
								break;
							}
							// Phone fields exist only on associates. Home, Work, WorkExt, Mobile
							// and Fax tags sent for other member kinds fall to their default
							// cases.
							case "Home":
							{
								((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).PhoneNumber.Home=item.ElementData;
								break;
							}
							case "Work":
							{
								((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).PhoneNumber.Work=item.ElementData;
								break;
							}
							case "WorkExt":
							{
								((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).PhoneNumber.WorkExt=item.ElementData;
								break;
							}
							case "Mobile":
							{
								((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).PhoneNumber.Mobile=item.ElementData;
								break;
							}
							case "Fax":
							{
								((WizardXMLBinary.AssociatesName)(petuna.AcctType[loc].Names.Items[i])).PhoneNumber.Fax=item.ElementData;
								break;
							}
					
							default:
							{
								break;
							}
						}
						break;
					}
					// Unrecognised member codes are skipped without touching petuna. That includes
					// empty strings and codes outside "1" to "6" and "12".
					default:
					{ 
						break;
					}
				}
			}
		}
	}
}
