using System;
using System.Xml;
using System.Xml.Serialization;
namespace WizardXMLBinary
{
	/// <summary>
	/// This is the top level assemply and it points to
	/// all the account types and other object that make this
	/// XML schema possible.
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]
	public class Petuna
	{
		/// <summary>
		/// Plain XmlElement with no array wrapper, so each account becomes a repeated AcctType
		/// element directly under the root.
		/// </summary>
		[XmlElement("AcctType")]
		public PetunaAcctType[] AcctType;			

		/// <summary>
		/// Primary constructor
		/// </summary>
		public Petuna()
		{;}

		/// <summary>
		/// Primary constructor w/ account type
		/// </summary>
		/// <param name="AccountNumber">Account number for the account type</param>
		public Petuna(string AccountNumber)
		{
			// Starts from an empty array because AddNewAcctType reads AcctType.Length.
			AcctType = new PetunaAcctType[0];
			this.AddNewAcctType(AccountNumber);
		}
		/// <summary>
		/// Primary constructor w/ account type
		/// </summary>
		/// <param name="AccountID">Optional account ID</param>
		/// <param name="AccountNumber">Account number for the account type</param>
		public Petuna(string AccountID, string AccountNumber)
		{
			AcctType = new PetunaAcctType[0];
			this.AddNewAcctType(AccountID, AccountNumber);
		}
		/// <summary>
		/// Add a new Account Type to the xml doc.
		/// </summary>
		/// <param name="AccountNumber">The account number to id this account</param>
		/// <returns>The loc in the array where the acct type is.</returns>
		public int AddNewAcctType(string AccountNumber)
		{
			if (this.AcctType == null)
				this.AcctType = new PetunaAcctType[0];
			PetunaAcctType[] atype = new PetunaAcctType[this.AcctType.Length + 1];
			this.AcctType.CopyTo(atype,0);
			atype[this.AcctType.Length] = new PetunaAcctType(AccountNumber);
			this.AcctType = atype;
			return this.AcctType.Length - 1;
		}
		/// <summary>
		/// Same as the one-argument overload, but it also sets AccountID and flags it as specified
		/// so it is written to the XML.
		/// </summary>
		public int AddNewAcctType(string AccountID, string AccountNumber)
		{
			if (this.AcctType == null)
				this.AcctType = new PetunaAcctType[0];
			PetunaAcctType[] atype = new PetunaAcctType[this.AcctType.Length + 1];
			this.AcctType.CopyTo(atype,0);
			atype[this.AcctType.Length] = new PetunaAcctType(AccountID, AccountNumber);
			this.AcctType = atype;
			return this.AcctType.Length - 1;
		}
		/// <summary>
		/// Clears each account in place before the array is dropped, so any references a caller
		/// still holds to those accounts also end up empty.
		/// </summary>
		public void ClearPetuna()
		{
			if (this.AcctType == null)
				this.AcctType = new PetunaAcctType[0];
			foreach(PetunaAcctType acctType in this.AcctType)
				acctType.Clear();

			
			this.AcctType = new PetunaAcctType[0];
		}
	}
	/// <summary>
	/// This is the structure for accout types
	/// </summary>
	[System.Serializable]
	public class PetunaAcctType
	{
		public WizardXMLBinary.AccountDetail AccountDetail;		
		public WizardXMLBinary.Names Names;
		[System.Xml.Serialization.XmlArrayItemAttribute(IsNullable=false)]
		public WizardXMLBinary.Contact[] Contacts;
		[System.Xml.Serialization.XmlArrayItemAttribute(IsNullable=false)]
		public WizardXMLBinary.Security[] Securities;
		[System.Xml.Serialization.XmlArrayItemAttribute(IsNullable=false)]
		public WizardXMLBinary.Legal[] Legals;
		[System.Xml.Serialization.XmlArrayItemAttribute(IsNullable=false)]
		public WizardXMLBinary.Employment[] Employments;
		[System.Xml.Serialization.XmlArrayItemAttribute(IsNullable=false)]
		public WizardXMLBinary.Mail[] Mails;
		[System.Xml.Serialization.XmlArrayItemAttribute(IsNullable=false)]
		public WizardXMLBinary.OutsideAsset[] OutsideAssets;
		public WizardXMLBinary.Transactions Transactions;
		[System.Xml.Serialization.XmlArrayItemAttribute(IsNullable=false)]
		public WizardXMLBinary.Family[] Families;
		[System.Xml.Serialization.XmlArrayItemAttribute(IsNullable=false)]
		public WizardXMLBinary.Financial[] Financials;
		public WizardXMLBinary.Experiences Experiences;
		public WizardXMLBinary.Checking Checking;
		[System.Xml.Serialization.XmlArrayItemAttribute(IsNullable=false)]
		public WizardXMLBinary.Retirement[] Retirements;
		/// <summary>
		/// Written as an attribute of AcctType rather than as a child element.
		/// </summary>
		[System.Xml.Serialization.XmlAttribute()]
		public string AccountNumber;
		/// <summary>
		/// XmlSerializer's "Specified" pattern for the matching field. Only the constructors and
		/// Clear set it here, so AccountNumber set by hand needs this flag set too.
		/// </summary>
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool AccountNumberSpecified;
		[System.Xml.Serialization.XmlAttribute()]
		public string AccountID;
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool AccountIDSpecified;

		/// <summary>
		/// Constructor
		/// </summary>
		/// <remarks>Call this for all accounts besides Third party.</remarks>
		/// <param name="AcctNum">This is the account number</param>
		public PetunaAcctType(string AcctNum)
		{
			this.AccountNumber = AcctNum;
			this.AccountNumberSpecified = true;
			this.AccountDetail = new AccountDetail();
			this.Transactions = new Transactions();
			this.Experiences = new Experiences();
			this.Checking = new Checking();
			this.Names = new Names();
			this.Contacts = new Contact[0];
			this.Legals = new Legal[0];
			this.Employments = new Employment[0];
			this.Mails = new Mail[0];
			this.Families = new Family[0];
			this.Retirements = new Retirement[0];
			this.Financials = new Financial[0];
			this.Securities = new Security[0];
			this.OutsideAssets = new OutsideAsset[0];
		}

		/// <summary>
		/// Constructor
		/// </summary>
		/// <remarks>Call this for all accounts besides Third party.</remarks>
		/// <param name="AcctID">This is an optional account ID.</param>
		/// <param name="AcctNum">This is the account number</param>
		public PetunaAcctType(string AcctID, string AcctNum)
		{
			this.AccountID = AcctID;
			this.AccountIDSpecified = true;
			this.AccountNumber = AcctNum;
			this.AccountNumberSpecified = true;
			this.AccountDetail = new AccountDetail();
			this.Transactions = new Transactions();
			this.Experiences = new Experiences();
			this.Checking = new Checking();
			this.Names = new Names();
			this.Contacts = new Contact[0];
			this.Legals = new Legal[0];
			this.Employments = new Employment[0];
			this.Mails = new Mail[0];
			this.Families = new Family[0];
			this.Retirements = new Retirement[0];
			this.Financials = new Financial[0];
			this.Securities = new Security[0];
			this.OutsideAssets = new OutsideAsset[0];
		}

		/// <summary>
		/// Constructor
		/// </summary>
		public PetunaAcctType()
		{;}

		/// <summary>
		/// As you add more objects to the array,
		/// call this first to create a new object
		/// this will use the size of the array as the 
		/// index.
		/// </summary>
		/// <param name="loc">This is the index of the object in the array</param>
		public void CheckForContact(int loc)
		{
			//find the object in the array
			while (Contacts.Length - 1 < loc)
			{
				//we have to hit the object before we can use it
				Contact[] item = new Contact[Contacts.Length + 1];
				Contacts.CopyTo(item,0);
				item[Contacts.Length] = new Contact();
				Contacts = item;
			}
		}
		/// <summary>
		/// As you add more objects to the array,
		/// call this first to create a new object
		/// this will use the size of the array as the 
		/// index.
		/// </summary>
		/// <param name="loc">This is the index of the object in the array</param>
		public void CheckForSecurity(int loc)
		{
			//find the object in the array
			while (Securities.Length - 1 < loc)
			{
				//we have to hit the object before we can use it
				Security[] item = new Security[Securities.Length + 1];
				Securities.CopyTo(item,0);
				item[Securities.Length] = new Security();
				Securities = item;
			}
		}		
		/// <summary>
		/// As you add more objects to the array,
		/// call this first to create a new object
		/// this will use the size of the array as the 
		/// index.
		/// </summary>
		/// <param name="loc">This is the index of the object in the array</param>
		public void CheckForLegal(int loc)
		{
			//find the object in the array
			while (Legals.Length - 1 < loc)
			{
				//we have to hit the object before we can use it
				Legal[] item = new Legal[Legals.Length + 1];
				Legals.CopyTo(item,0);
				item[Legals.Length] = new Legal();
				Legals = item;
			}
		}
		/// <summary>
		/// As you add more objects to the array,
		/// call this first to create a new object
		/// this will use the size of the array as the 
		/// index.
		/// </summary>
		/// <param name="loc">This is the index of the object in the array</param>
		public void CheckForEmployment(int loc)
		{
			//find the object in the array
			while (Employments.Length - 1 < loc)
			{
				//we have to hit the object before we can use it
				Employment[] item = new Employment[Employments.Length + 1];
				Employments.CopyTo(item,0);
				item[Employments.Length] = new Employment();
				Employments = item;
			}
		}
		/// <summary>
		/// As you add more objects to the array,
		/// call this first to create a new object
		/// this will use the size of the array as the 
		/// index.
		/// </summary>
		/// <param name="loc">This is the index of the object in the array</param>
		public void CheckForMail(int loc)
		{
			//find the object in the array
			while (Mails.Length - 1 < loc)
			{
				//we have to hit the object before we can use it
				Mail[] item = new Mail[Mails.Length + 1];
				Mails.CopyTo(item,0);
				item[Mails.Length] = new Mail();
				Mails = item;
			}
		}
		/// <summary>
		/// As you add more objects to the array,
		/// call this first to create a new object
		/// this will use the size of the array as the 
		/// index.
		/// </summary>
		/// <param name="loc">This is the index of the object in the array</param>
		public void CheckForOutsideAsset(int loc)
		{
			//find the object in the array
			while (OutsideAssets.Length - 1 < loc)
			{
				//we have to hit the object before we can use it
				OutsideAsset[] item = new OutsideAsset[OutsideAssets.Length + 1];
				OutsideAssets.CopyTo(item,0);
				item[OutsideAssets.Length] = new OutsideAsset();
				OutsideAssets = item;
			}
			// An OutsideAsset read back from XML with no Asset elements gets an empty array, as
			// CheckForFamily does for dependents.
			for(int j=0; j<OutsideAssets.Length;j++)
			{
				if (OutsideAssets[j].Assets.Asset == null)
					OutsideAssets[j].Assets.Asset = new Asset[0];
			}
		}		
		/// <summary>
		/// As you add more objects to the array,
		/// call this first to create a new object
		/// this will use the size of the array as the 
		/// index.
		/// </summary>
		/// <param name="loc">This is the index of the object in the array</param>
		public void CheckForFamily(int loc)
		{
			//find the object in the array
			while (Families.Length - 1 < loc)
			{
				//we have to hit the object before we can use it
				Family[] item = new Family[Families.Length + 1];
				Families.CopyTo(item,0);
				item[Families.Length] = new Family();
				Families = item;
			}
		
			// Runs over every family, not only the new ones, so a Family read back from XML with
			// no Dependent elements gets a non-null array before CheckForDependent or
			// RemoveDependent indexes into it. A null DependentInformation would throw here.
			for(int j=0; j<Families.Length;j++)
			{
				if (Families[j].DependentInformation.Dependent == null)
					Families[j].DependentInformation.Dependent = new Dependent[0];
			}
		}
		/// <summary>
		/// As you add more objects to the array,
		/// call this first to create a new object
		/// this will use the size of the array as the 
		/// index.
		/// </summary>
		/// <param name="loc">This is the index of the object in the array</param>
		public void CheckForFinancial(int loc)
		{
			//find the object in the array
			while (Financials.Length - 1 < loc)
			{
				//we have to hit the object before we can use it
				Financial[] item = new Financial[Financials.Length + 1];
				Financials.CopyTo(item,0);
				item[Financials.Length] = new Financial();
				Financials = item;
			}
			// A Financial read back from XML with no OtherBrokerage elements gets an empty array,
			// as CheckForFamily does for dependents.
			for(int j=0; j<Financials.Length;j++)
			{
				if (Financials[j].OtherBrokerage == null)
					Financials[j].OtherBrokerage = new OtherBrokerage[0];
			}
		}		
		/// <summary>
		/// As you add more objects to the array,
		/// call this first to create a new object
		/// this will use the size of the array as the 
		/// index.
		/// </summary>
		/// <param name="loc">This is the index of the object in the array</param>
		public void CheckForRetirement(int loc)
		{
			//find the object in the array
			while (Retirements.Length - 1 < loc)
			{
				//we have to hit the object before we can use it
				Retirement[] item = new Retirement[Retirements.Length + 1];
				Retirements.CopyTo(item,0);
				item[Retirements.Length] = new Retirement();
				Retirements = item;
			}

		}

		/// <summary>
		/// Resets the account to an empty state. Child objects are cleared in place and kept, while
		/// each array is replaced by an empty one. Every member must be non-null, so this throws on
		/// an object made with the parameterless constructor.
		/// </summary>
		public void Clear()
		{
			this.AccountDetail.Clear();
			
			this.Names.Clear();

			// Nulls the old slots before the array is replaced. The element objects themselves are
			// not cleared.
			Array.Clear(Contacts,0,Contacts.Length);
			this.Contacts = new Contact[0];
			
			Array.Clear(Securities,0,Securities.Length);
			this.Securities = new Security[0];

			Array.Clear(Legals,0,Legals.Length);
			this.Legals = new Legal[0];
			
			Array.Clear(Employments,0,Employments.Length);
			this.Employments = new Employment[0];
			
			Array.Clear(Mails,0,Mails.Length);
			this.Mails = new Mail[0];
			
			Array.Clear(OutsideAssets,0,OutsideAssets.Length);
			this.OutsideAssets = new OutsideAsset[0];
			
			this.Transactions.Clear();
			
			Array.Clear(Families,0,Families.Length);
			this.Families = new Family[0];
			
			Array.Clear(Financials,0,Financials.Length);
			this.Financials = new Financial[0];
			
			this.Experiences.Clear();
			
			this.Checking.Clear();
			
			Array.Clear(Retirements,0,Retirements.Length);
			this.Retirements = new Retirement[0];
			
			this.AccountNumber = null;
			AccountNumberSpecified = false;
			
			this.AccountID = null;
			AccountIDSpecified = false;
		}
	}
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]
	public class AccountDetail
	{
		public AccountInformation AccountInformation;
		public AccountInstructions AccountInstructions;
		public NYSERegistration NYSERegistration;
		/// <summary>
		/// Only the Specified flags of the other bool fields are cleared here.
		/// TaxWithholdingsW9BackupSpecified is left as it was.
		/// </summary>
		public bool TaxWithholdingsW9Backup;
		
		/// <summary>
		/// XmlIgnore together with the name suffix makes XmlSerializer write
		/// TaxWithholdingsW9Backup only when this flag is true.
		/// </summary>
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool TaxWithholdingsW9BackupSpecified;
		public bool EstablishMargin;
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool EstablishMarginSpecified;
		public AccountDetailOptions AccountDetailOptions;
		
		/// <summary>
		/// Constructor
		/// </summary>
		public AccountDetail()
		{
			this.AccountInformation = new AccountInformation();
			this.AccountInstructions = new AccountInstructions();
			this.NYSERegistration = new NYSERegistration();
			this.AccountDetailOptions = new AccountDetailOptions();
		}

		public void Clear()
		{
			this.AccountInformation.Clear();
			this.AccountInstructions.Clear();
			this.NYSERegistration.Clear();
			this.TaxWithholdingsW9Backup=false;
			this.EstablishMargin = false;
			this.EstablishMarginSpecified = false;
			this.AccountDetailOptions.Clear();
		}
		
	}

	/// <summary>
	/// Nested in the AccountDetail Object
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]
	public class AccountInformation
	{
		public string Number;
		public string Type;
		public bool Managed;
		public string Plan;
		public string BusinessType;
		public string RepNumber;		
		public SSNTaxID SSNTaxID;
		public string HowAcquired;
		public string AcquiredExplanation;
		public string AccountResidency;
		public string InitialTransaction;
		public W8 W8;
		/// <summary>
		/// Constructor
		/// </summary>
		public AccountInformation()
		{
			this.SSNTaxID = new SSNTaxID();
			this.W8 = new W8();
		}

		public void Clear()
		{
			this.Number = null;
			this.Type = null;
			this.Managed = false;
			this.Plan = null;
			this.BusinessType = null;
			this.RepNumber = null;
			this.SSNTaxID.Clear();
			this.HowAcquired = null;
			this.AcquiredExplanation = null;
			this.AccountResidency = null;
			this.InitialTransaction = null;
			this.W8.Clear();
		}
	
	}
	/// <summary>
	/// Nested in the Account information object
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]
	public class SSNTaxID
	{
		public string TaxType;
		public string TaxNumber;

		public SSNTaxID()
		{;}

		public void Clear()
		{
			this.TaxType = null;
			this.TaxNumber = null;
		}
	}

	/// <summary>
	/// This object is used for specifying the state of the will.
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]
	public class WillPOAInformation
	{
		public bool HasWill;
		public bool HasLivingWill;
		public bool HasLivingTrust;
		public bool HasExecutePOA;
		public string Name;
		public Address Address;
		public string Phone;

		public WillPOAInformation()
		{
			this.Address = new Address();
		}

		public void Clear()
		{
			this.HasWill = false;
			this.HasLivingWill = false;
			this.HasLivingTrust = false;
			this.HasExecutePOA = false;			
			this.Name = null;			
			this.Address.Clear();			
			this.Phone = null;
		}


	}
	/// <summary>
	/// This object is nested in the WillPOAInformation object
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]	
	public class Address
	{
		public string Addr1;
		public string Addr2;
		public string City;
		public string StateCountry;
		public string ZipCode;
		public string Apt;
		public string CountryOfResidence;
		public Address()
		{;}

		public void Clear()
		{
			this.Addr1 = null;
			this.Addr2 = null;
			this.City = null;
			this.StateCountry = null;
			this.ZipCode = null;
			this.Apt = null;
			this.CountryOfResidence = null;
		}
	}
	/// <summary>
	/// This object handles type and transferrable type
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]	
	public class RetirementType
	{
		public bool IsType;
		public bool IsTransferable;
		public string Custodian;
		/// <summary>
		/// Written as an attribute. AddRetirementPlanType uses it as the lookup key.
		/// </summary>
		[System.Xml.Serialization.XmlAttribute()]
		public string Type;

		public RetirementType()
		{;}

		public void Clear()
		{
			this.IsType = false;
			this.IsTransferable = false;
			this.Custodian = null;
			this.Type = null;
		}
	}
	/// <summary>
	/// This is the retirement root level object.
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]	
	public class Retirement 
	{
		[System.Xml.Serialization.XmlArrayItemAttribute(IsNullable=false)]
		public RetirementType[] RetirementPlan;
		public WillPOAInformation WillPOAInformation;
		/// <summary>
		/// Written as an attribute. It is a value type, so Clear resets it to 0.
		/// </summary>
		[System.Xml.Serialization.XmlAttributeAttribute()]
		public int MemberID;

		/// <summary>
		/// XmlSerializer writes MemberID only when this flag is true.
		/// </summary>
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool MemberIDSpecified;

		public Retirement()
		{
			this.RetirementPlan = new RetirementType[0];
			this.WillPOAInformation = new WillPOAInformation();
		}
		/// <summary>
		/// Call this after refactoring this.RetirementPlan because they need to know exactly
		/// where in the array they are.
		/// </summary>
		/// <param name="attr">Retirement plan </param>
		public int AddRetirementPlanType(string attr)
		{
			int count = 0;
			bool isFound = false;
			
			foreach (RetirementType typ in this.RetirementPlan)
			{
				if (typ.Type == attr)
				{
					isFound = true;
					break;
				}
				count++;
			}
			

			if (!isFound)
			{
				RetirementType[] item = new RetirementType[this.RetirementPlan.Length + 1];
				this.RetirementPlan.CopyTo(item,0);
				item[this.RetirementPlan.Length] = new RetirementType();
				item[this.RetirementPlan.Length].Type = attr;
				this.RetirementPlan = item;

			}
			return count;
		}

		public void Clear()
		{
			// Drops every plan, so indexes returned earlier by AddRetirementPlanType are no longer
			// valid.
			Array.Clear(RetirementPlan,0,RetirementPlan.Length);
			this.RetirementPlan = new RetirementType[0];
			this.WillPOAInformation.Clear();
			this.MemberID = 0;
			this.MemberIDSpecified = false;
		}
	}

	/// <summary>
	/// This object holds the information for the shipping address
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]		
	public class ShippingAddress
	{
		public string ShippingPrimaryName;
		public string ShippingSecondaryName;
		public string ShippingAddress1;
		public string ShippingZipCode;
		public string ShippingCity;
		public string ShippingState;

		public ShippingAddress()
		{;}

		public void Clear()
		{
			this.ShippingPrimaryName = null;
			this.ShippingSecondaryName = null;
			this.ShippingAddress1 = null;
			this.ShippingZipCode = null;
			this.ShippingCity = null;
			this.ShippingState = null;
		}
	}

	/// <summary>
	/// This object holds the checking address info
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]			
	public class CheckingAddress
	{
		public string CheckingPrimaryName;
		public string CheckingSecondaryName;
		public string CheckingAddress1;
		public string CheckingZipCode;
		public string CheckingCity;
		public string CheckingState;

		public CheckingAddress()
		{;}

		public void Clear()
		{
			this.CheckingPrimaryName = null;
			this.CheckingSecondaryName = null;
			this.CheckingAddress1 = null;
			this.CheckingZipCode = null;
			this.CheckingCity = null;
			this.CheckingState = null;
		}
	}
	/// <summary>
	/// This object holds check writing information
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]			
	public class CheckWriting
	{
		/// <summary>
		/// Checking Address
		/// </summary>
		public CheckingAddress CheckingAddress;
		/// <summary>
		/// Shipping Address
		/// </summary>
		public ShippingAddress ShippingAddress;
		/// <summary>
		/// Check printing
		/// </summary>
		public bool IsPrintOnCheck;
		/// <summary>
		/// XmlSerializer writes IsPrintOnCheck only when this flag is true. Clear resets the flag.
		/// </summary>
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool IsPrintOnCheckSpecified;
		/// <summary>
		/// years at account address
		/// </summary>
		public string YearsAtAddress;
		/// <summary>
		/// years at employer
		/// </summary>
		public string YearsAtEmployer;
		/// <summary>
		/// margin services
		/// </summary>
		public bool IsWantingMargin;
		/// <summary>
		/// XmlSerializer writes IsWantingMargin only when this flag is true. Clear resets the flag.
		/// </summary>
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool IsWantingMarginSpecified;
		/// <summary>
		/// primary mothers maiden name
		/// </summary>
		public string PrimaryMothersMaidenName;
		/// <summary>
		/// secondary mothers maiden name
		/// </summary>
		public string SecondaryMothersMaidenName;

		/// <summary>
		/// Constructor
		/// </summary>
		public CheckWriting()
		{
			this.CheckingAddress = new CheckingAddress();
			this.ShippingAddress = new ShippingAddress();
		}

		public void Clear()
		{
			this.CheckingAddress.Clear();
			this.ShippingAddress.Clear();
			this.IsPrintOnCheck = false;
			this.IsPrintOnCheckSpecified = false;
			this.YearsAtAddress = null;
			this.YearsAtEmployer = null;
			this.IsWantingMargin = false;
			this.IsWantingMarginSpecified = false;
			this.PrimaryMothersMaidenName = null;
			this.SecondaryMothersMaidenName = null;
		}
	}
	/// <summary>
	/// This object handles money market information.
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]
	public class MoneyMarketInformation
	{
		public string FundSymbol;
		public string FundName;
		public bool IsAccountSweep;

		public MoneyMarketInformation(){}

		public void Clear()
		{
			this.FundSymbol = null;
			this.FundName = null;
			this.IsAccountSweep = false;
		}
	}

	/// <summary>
	/// This is the root level checking object.
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]	
	public class Checking
	{
		public MoneyMarketInformation MoneyMarketInformation;
		public CheckWriting CheckWriting;
		
		/// <summary>
		/// Constructor
		/// </summary>
		public Checking()
		{
			this.MoneyMarketInformation = new MoneyMarketInformation();
			this.CheckWriting = new CheckWriting();
		}

		public void Clear()
		{
			this.MoneyMarketInformation.Clear();
			this.CheckWriting.Clear();
		}
	}
	/// <summary>
	/// This object handles the Broker trade discretion
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]	
	public class BrokerTradeDiscretion
	{
		public bool IsBrokerDiscretion;
		public bool IsCustomerPreference;
		public bool IsCustomerTravels;
		public bool IsOther;
		public string Description;

		public BrokerTradeDiscretion(){}

		public void Clear()
		{
			this.IsBrokerDiscretion = false;
			this.IsCustomerPreference = false;
			this.IsCustomerTravels = false;
			this.IsOther = false;
			this.Description = null;
		}
	}
	/// <summary>
	/// This object handles the third party trade auth.
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]	
	public class ThirdPartyTradeAuth
	{
		public bool IsThirdPartyTradeAuth;
		public string Name;

		public ThirdPartyTradeAuth(){}

		public void Clear()
		{
			this.IsThirdPartyTradeAuth = false;
			this.Name = null;
		}
	}
	/// <summary>
	/// This object handles the investment goals.
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]	
	public class Type
	{
		public bool IsType;
		public string TimeFrame;
		public string Description;
		/// <summary>
		/// Written as an attribute. AddGoal and AddExperience use it as the lookup key.
		/// </summary>
		[System.Xml.Serialization.XmlAttribute()]
		public string Name;
		public Type(){}

		public void Clear()
		{
			this.IsType = false;
			this.TimeFrame= null;
			this.Description= null;
			this.Name = null;
		}
	}
	/// <summary>
	/// This is the root level object for experiences
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]
	public class Experiences
	{
		[System.Xml.Serialization.XmlArrayItemAttribute(IsNullable=false)]
		public Type[] InvestmentGoals;
		[System.Xml.Serialization.XmlArrayItemAttribute(IsNullable=false)]
		public Type[] InvestmentExperience;
		public ThirdPartyTradeAuth ThirdPartyTradeAuth;
		public BrokerTradeDiscretion BrokerTradeDiscretion;

		/// <summary>
		/// Constructor
		/// </summary>
		public Experiences()
		{
			this.InvestmentGoals = new Type[0];
			this.InvestmentExperience = new Type[0];
			this.ThirdPartyTradeAuth = new ThirdPartyTradeAuth();
			this.BrokerTradeDiscretion = new BrokerTradeDiscretion();
		}
		/// <summary>
		/// This will add obj to the InvestmentGoals if it doesn't already exist
		/// </summary>
		/// <param name="attr">Type to append</param>
		/// <returns>the location in the array of Type</returns>
		public int AddGoal(string attr)
		{
			int count = 0;
			bool isFound = false;
			
			foreach (Type typ in this.InvestmentGoals)
			{
				if (typ.Name == attr)
				{
					isFound = true;
					break;
				}
				count++;
			}
			

			if (!isFound)
			{
				Type[] item = new Type[this.InvestmentGoals.Length + 1];
				this.InvestmentGoals.CopyTo(item,0);
				item[this.InvestmentGoals.Length] = new Type();
				item[this.InvestmentGoals.Length].Name = attr;;
				this.InvestmentGoals = item;

			}
			return count;
		}
		/// <summary>
		/// This will add obj to the InvestmentExperience if it doesn't already exist
		/// </summary>
		/// <param name="attr">Type to append</param>
		/// <returns>the location in the array of Type</returns>
		public int AddExperience(string attr)
		{
			int count = 0;
			bool isFound = false;
			
			foreach (Type typ in this.InvestmentExperience)
			{
				if (typ.Name == attr)
				{
					isFound = true;
					break;
				}
				count++;
			}
			

			if (!isFound)
			{
				Type[] item = new Type[this.InvestmentExperience.Length + 1];
				this.InvestmentExperience.CopyTo(item,0);
				item[this.InvestmentExperience.Length] = new Type();
				item[this.InvestmentExperience.Length].Name = attr;;
				this.InvestmentExperience = item;

			}
			return count;
		}

		public void Clear()
		{
			// Empties both name-keyed arrays. Indexes returned earlier by AddGoal and
			// AddExperience become invalid.
			Array.Clear(InvestmentGoals,0,InvestmentGoals.Length);
			this.InvestmentGoals = new Type[0];
			
			Array.Clear(InvestmentExperience,0,InvestmentExperience.Length);
			this.InvestmentExperience = new Type[0];
			
			this.ThirdPartyTradeAuth.Clear();
			this.BrokerTradeDiscretion.Clear();
		}
	}

	/// <summary>
	/// This object holds information about other brokerage accounts.
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]
	public class OtherBrokerage
	{
		/// <summary>
		/// Institution name
		/// </summary>
		public string InstitutionName;
		/// <summary>
		/// Current value
		/// </summary>
		public string Value;
		/// <summary>
		/// Stocks
		/// </summary>
		public bool Stocks;
		/// <summary>
		/// Bonds
		/// </summary>
		public bool Bonds;
		/// <summary>
		/// Mutual Funds
		/// </summary>
		public bool MutualFunds;
		/// <summary>
		/// Check Writing
		/// </summary>
		public bool CheckWriting;
		/// <summary>
		/// Debit card
		/// </summary>
		public bool DebitCard;
		/// <summary>
		/// Eligable for margin
		/// </summary>
		public bool Margin;

		public OtherBrokerage(){}

		public void Clear()
		{
			this.InstitutionName = null;
			this.Value = null;
			this.Stocks = false;
			this.Bonds = false;
			this.MutualFunds = false;
			this.CheckWriting = false;
			this.DebitCard = false;
			this.Margin = false;
		}
	}
	/// <summary>
	/// Financial Info
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]
	public class FinancialPlans
	{
		/// <summary>
		/// Client has financial plan
		/// </summary>
		public bool IsClientHavePlan;
		/// <summary>
		/// Financial was given a copy of the plan
		/// </summary>
		public bool IsGivenCopy;
		public FinancialPlans(){}
		

		public void Clear()
		{
			this.IsClientHavePlan = false;
			this.IsGivenCopy = false;
		}
	}
	/// <summary>
	/// This object handles the income information
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]
	public class Income
	{
		/// <summary>
		/// estimated income
		/// </summary>
		public string IncomeType;
		/// <summary>
		/// liquid asset
		/// </summary>
		public string LiquidAssets;
		/// <summary>
		/// net worth
		/// </summary>
		public string NetWorth;

		public Income(){}

		public void Clear()
		{
			this.IncomeType = null;
			this.LiquidAssets = null;
			this.NetWorth = null;
		}
	}

	/// <summary>
	/// This object handles the financial and other brokerage 
	///	level objects
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]	
	public class Financial
	{
		public Income Income;
		public FinancialPlans FinancialPlans;
		/// <summary>
		/// Repeated OtherBrokerage elements directly under Financial, with no wrapper element.
		/// </summary>
		[System.Xml.Serialization.XmlElement("OtherBrokerage")]
		public OtherBrokerage[] OtherBrokerage;
		[System.Xml.Serialization.XmlAttributeAttribute()]
		public int MemberID;
		/// <summary>
		/// XmlSerializer writes MemberID only when this flag is true.
		/// </summary>
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool MemberIDSpecified;

		public Financial()
		{
			this.Income = new Income();
			this.FinancialPlans = new FinancialPlans();
			this.OtherBrokerage = new OtherBrokerage[0];
		}
		/// <summary>
		/// This will handle a new object at this level
		/// </summary>
		/// <param name="loc">nth element in array</param>
		public void CheckForOtherBrokerage(int loc)
		{
			// Same grow-to-index rule as the CheckFor methods on PetunaAcctType: it appends new
			// objects until OtherBrokerage[loc] exists.
			while (OtherBrokerage.Length - 1 < loc)
			{
				//we have to hit the object before we can use it
				OtherBrokerage[] item = new OtherBrokerage[OtherBrokerage.Length + 1];
				OtherBrokerage.CopyTo(item,0);
				item[OtherBrokerage.Length] = new OtherBrokerage();
				OtherBrokerage = item;
			}
		}

		/// <summary>
		/// Removes the entry at loc and shifts later entries down one slot, so indexes above loc
		/// each drop by one. The Array.Clear call first nulls the slot, and the copy loop then
		/// skips nulls, so any slot that was already null is also dropped. A negative loc passes
		/// the length check but makes Array.Clear throw, and an index past the end is ignored.
		/// </summary>
		public void RemoveOtherBrokerage(int loc)
		{
			if(OtherBrokerage.Length > loc)
			{
				//clear the object at that location and decriment all others one down
				Array.Clear(OtherBrokerage,loc,1);
				OtherBrokerage[] newArray = new OtherBrokerage[OtherBrokerage.Length -1];
				int count = 0;
				
				// Copies every non-null entry in order into an array one shorter. Example: with 4
				// entries and loc 1, entries 0, 2 and 3 land at 0, 1 and 2. If a second null slot
				// existed, the new array would end with a null tail.
				foreach(OtherBrokerage x in OtherBrokerage)
				{
					if(x != null)
					{
						newArray[count] = x;
						count++;
					}
				}
				Array.Clear(OtherBrokerage,0,OtherBrokerage.Length);
				OtherBrokerage = newArray;
			}
		}
		public void Clear()
		{
			this.Income.Clear();
			this.FinancialPlans.Clear();
			// Empties OtherBrokerage, so any loc given to CheckForOtherBrokerage afterward starts
			// again from index 0.
			Array.Clear(OtherBrokerage,0,OtherBrokerage.Length);
			this.OtherBrokerage = new OtherBrokerage[0];
			
			this.MemberID = 0;
			this.MemberIDSpecified = false;
		}
	}
	/// <summary>
	/// This object handles dependent info
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]	
	public class Dependent
	{
		/// <summary>
		/// First name
		/// </summary>
		public string FirstName;
		/// <summary>
		/// Last name
		/// </summary>
		public string LastName;
		/// <summary>
		/// Middle name
		/// </summary>
		public string MiddleName;
		/// <summary>
		/// Suffix
		/// </summary>
		public string Suffix;
		/// <summary>
		/// Male
		/// </summary>
		public bool Male;
		/// <summary>
		/// Female
		/// </summary>
		public bool Female;
		/// <summary>
		/// Ignored by XmlSerializer, so this field is neither written nor read. Clear does not
		/// reset it.
		/// </summary>
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public ItemChoiceType2 ItemElementName;
		/// <summary>
		/// Date of birth
		/// </summary>
		public string DateOfBirth;

		public Dependent(){}

		public void Clear()
		{
			this.FirstName = null;
			this.LastName = null;
			this.MiddleName = null;
			this.Suffix = null;
			this.DateOfBirth = null;
			this.Male = false;
			this.Female = false;
		}
	}
	
	/// <summary>
	/// This object handles information about the dependents
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]		
	public class DependentInformation
	{
		public string NumberOfDependents;
		/// <summary>
		/// Repeated Dependent elements directly under DependentInformation. When there are none,
		/// reading leaves the field null, which is why the null checks exist elsewhere.
		/// </summary>
		[System.Xml.Serialization.XmlElement("Dependent")]
		public Dependent[] Dependent;

		public DependentInformation()
		{
			this.Dependent = new Dependent[0];
		}
		/// <summary>
		/// Call this before you use a Dependent Object
		/// </summary>
		/// <param name="loc">Location in the array</param>
		public void CheckForDependent(int loc)
		{
			// Guards against the null Dependent array that deserialization can leave behind when
			// the XML holds no Dependent elements.
			if(this.Dependent == null)
				this.Dependent = new Dependent[0];

			while (Dependent.Length - 1 < loc)
			{
				//we have to hit the object before we can use it
				Dependent[] item = new Dependent[Dependent.Length + 1];
				Dependent.CopyTo(item,0);
				item[Dependent.Length] = new Dependent();
				Dependent = item;
			}
		}

		/// <summary>
		/// Same shift-down removal as RemoveOtherBrokerage: later dependents move down one index,
		/// an out-of-range loc is ignored and a negative loc throws. NumberOfDependents is left as
		/// it was.
		/// </summary>
		public void RemoveDependent(int loc)
		{
			if(Dependent.Length > loc)
			{
				//clear the object at that location and decriment all others one down
				Array.Clear(Dependent,loc,1);
				Dependent[] newArray = new Dependent[Dependent.Length -1];
				int count = 0;
				
				foreach(Dependent x in Dependent)
				{
					if(x != null)
					{
						newArray[count] = x;
						count++;
					}
				}
				Array.Clear(Dependent,0,Dependent.Length);
				Dependent = newArray;
			
			}
		}
		public void Clear()
		{
			this.NumberOfDependents = null;
			// Nulls the old slots before replacing the array. This throws if Dependent is null,
			// which can happen right after deserialization unless CheckForDependent or
			// CheckForFamily has run.
			Array.Clear(Dependent,0,Dependent.Length);
			this.Dependent = new Dependent[0];
		}
	}
	
	/// <summary>
	/// This object handles the Marital situation.
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]			
	public class MaritalInformation
	{
		public string MaritalStatus;
		public string Name;
		public SSNTaxID SSNTaxID;
		public string DateOfBirth;
		public bool Is401KParticipant;
		public string Value401K;
		public Address Address;
		public string EmployerName;

		public MaritalInformation()
		{
			this.SSNTaxID = new SSNTaxID();
			this.Address = new Address();
		}


		public void Clear()
		{
			this.MaritalStatus = null;
			this.Name = null;
			this.SSNTaxID.Clear();
			this.DateOfBirth = null;
			this.Is401KParticipant = false;
			this.Value401K = null;
			this.Address.Clear();
			this.EmployerName = null;
		}
	}
	/// <summary>
	/// Family object handles marital status.
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]		
	public class Family
	{
		public MaritalInformation MaritalInformation;
		public DependentInformation DependentInformation;

		[System.Xml.Serialization.XmlAttributeAttribute()]
		public int MemberID;		
		/// <summary>
		/// XmlSerializer writes MemberID only when this flag is true.
		/// </summary>
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool MemberIDSpecified;

		public Family()
		{
			this.MaritalInformation = new MaritalInformation();
			this.DependentInformation = new DependentInformation();
		}

		public void Clear()
		{
			this.MaritalInformation.Clear();
			this.DependentInformation.Clear();
			this.MemberID = 0;
			this.MemberIDSpecified = false;

		}

	}
	/// <summary>
	/// Root level trans object for agreement objects.
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]	
	public class Transactions
	{
		/// <summary>
		/// Agree corp equity
		/// </summary>
		public bool IsCorpEquity;
		/// <summary>
		/// Agree corp debt
		/// </summary>
		public bool IsCorpDebt;
		/// <summary>
		/// Agree Gov securit
		/// </summary>
		public bool IsGovSecurities;
		/// <summary>
		/// Agree agency securit
		/// </summary>
		public bool IsAgencySecurities;
		/// <summary>
		/// Agree Muni securities
		/// </summary>
		public bool IsMuni;
		/// <summary>
		/// Agree commodities
		/// </summary>
		public bool IsPhysicalCommodities;
		/// <summary>
		/// Agree cmdty options
		/// </summary>
		public bool IsCommodityOptions;
		/// <summary>
		/// Agree cmdty futures
		/// </summary>
		public bool IsCommodityFutures;
		/// <summary>
		/// Agree Margin
		/// </summary>
		public bool IsMargin;
		/// <summary>
		/// Agree Short Sell
		/// </summary>
		public bool IsShortSell;
		/// <summary>
		/// Agree security options
		/// </summary>
		public bool IsSecurityOptions;

		public Transactions(){}

		public void Clear()
		{
			this.IsCorpEquity = false;
			this.IsCorpDebt = false;
			this.IsGovSecurities = false;
			this.IsAgencySecurities = false;
			this.IsMuni = false;
			this.IsPhysicalCommodities = false;
			this.IsCommodityOptions = false;
			this.IsCommodityFutures = false;
			this.IsMargin = false;
			this.IsShortSell = false;
			this.IsSecurityOptions = false;
		}
	}
	/// <summary>
	/// handles the future income
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]
	public class FutureIncome
	{
		public bool IsFutureIncome;
		public string Source;
		public string Amount;

		public FutureIncome(){}

		public void Clear()
		{
			this.IsFutureIncome = false;
			this.Source = null;
			this.Amount = null;
		}
	}
	/// <summary>
	/// This object handles the current asset objects.
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="",IsNullable = false)]
	public class Asset
	{
		public bool IsAsset;
		public string Where;
		public string Amount;
		public string Description;
		/// <summary>
		/// Written as an attribute. AddAssetType uses it as the lookup key.
		/// </summary>
		[System.Xml.Serialization.XmlAttribute()]
		public string Name;

		public Asset(){}

		public void Clear()
		{
			this.IsAsset = false;
			this.Where = null;
			this.Amount = null;
			this.Description = null;
			this.Name = null;
		}
	}
	/// <summary>
	/// This object handles the assets
	/// </summary>
	[System.Serializable]
	[System.Xml.Serialization.XmlRoot(Namespace="",IsNullable = false)]
	public class Assets
	{
		
		/// <summary>
		/// Repeated Asset elements directly under Assets, with no wrapper element.
		/// </summary>
		[System.Xml.Serialization.XmlElement("Asset")]
		public Asset[] Asset;
		public FutureIncome FutureIncome;

		/// <summary>
		/// Constructor
		/// </summary>
		public Assets()
		{
			this.Asset = new Asset[0];
			this.FutureIncome = new FutureIncome();
		}
		/// <summary>
		/// This will add an Asset to array Type
		/// </summary>
		/// <returns>the location in the array of Asset</returns>
		
		public int AddAsset()
		{
			// Grows the array by one on every call and never reuses a slot, so two calls give two
			// distinct entries even when their content is the same. The returned index is the new
			// last slot.
			Asset[] item = new Asset[this.Asset.Length + 1];
			this.Asset.CopyTo(item,0);
			item[this.Asset.Length] = new Asset();
			this.Asset = item;

			return this.Asset.Length - 1;

		}
		/// <summary>
		/// This will add obj to the Asset if it doesn't already exist
		/// </summary>
		/// <param name="attr">Asset to append</param>
		/// <returns>the location in the array of Asset</returns>
		public int AddAssetType(string attr)
		{
			// Linear search by Name. count ends as the index of the match, or as the old length
			// when nothing matches. That old length is exactly where the new entry is appended, so
			// the return value is right in both cases.
			int count = 0;
			bool isFound = false;
			
			foreach (Asset typ in this.Asset)
			{
				// The == on strings compares by value, so a null attr matches the first Asset
				// whose Name is null. The first match wins, so a duplicate name always resolves to
				// the earliest entry.
				if (typ.Name == attr)
				{
					isFound = true;
					break;
				}
				count++;
			}
			

			if (!isFound)
			{
				Asset[] item = new Asset[this.Asset.Length + 1];
				this.Asset.CopyTo(item,0);
				item[this.Asset.Length] = new Asset();
				item[this.Asset.Length].Name = attr;
				this.Asset = item;

			}
			return count;
		}
		
		/// <summary>
		/// Same shift-down removal as the other Remove methods. Indexes returned earlier by
		/// AddAsset or AddAssetType for later entries are off by one after this runs.
		/// </summary>
		public void RemoveAsset(int loc)
		{
			if(Asset.Length > loc)
			{
				//clear the object at that location and decriment all others one down
				Array.Clear(Asset,loc,1);
				Asset[] newArray = new Asset[Asset.Length -1];
				int count = 0;
				
				foreach(Asset x in Asset)
				{
					if(x != null)
					{
						newArray[count] = x;
						count++;
					}
				}
				Array.Clear(Asset,0,Asset.Length);
				Asset = newArray;
			}
		}
		public void Clear()
		{
			this.FutureIncome.Clear();
			// Nulls the old slots and then swaps in an empty array. FutureIncome is cleared in
			// place and kept.
			Array.Clear(Asset,0,Asset.Length);
			this.Asset = new Asset[0];
		}

	}
}
