/*
 * Defines a tree of plain data classes that XmlSerializer maps to nested XML elements, one class
 * per section of a form. Each constructor creates every child object and starts every array empty.
 * That lets each Clear method reset its whole subtree by calling Clear on the children in place,
 * with no null checks. Sections that can repeat carry an int MemberID written as an XML attribute.
 * A paired MemberIDSpecified flag decides whether that attribute is emitted at all. Mail and Names
 * add helpers that grow their arrays up to an index or remove one entry while keeping order. The
 * plural classes at the end only hold arrays that serialize as repeated sibling elements.
 */
namespace WizardXMLBinary
{
	using System.Xml.Serialization;

	/// <summary>
	/// Every class here carries the same two attributes. Serializable marks it for runtime
	/// serialization. XmlRoot with an empty namespace and IsNullable false means that, as a
	/// document root, its element has no namespace and a null instance is not written as nil.
	/// </summary>
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class InsuranceOther {
		
		/// <summary>
		/// The flag is always written. The two strings stay null until set, and XmlSerializer
		/// leaves null string fields out of the output.
		/// </summary>
		public bool IsInsuranceOther;
		
		public string InsuranceOtherWithWhom;
		
		public string InsuranceOtherAmount;
		
		public InsuranceOther() {
		}

		/// <summary>
		/// Returns the instance to the state a fresh constructor gives: flag false and both strings
		/// null.
		/// </summary>
		public void Clear()
		{
			this.IsInsuranceOther = false;
			this.InsuranceOtherWithWhom = null;
			this.InsuranceOtherAmount = null;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class Disability {

		public bool IsDisability;
		
		public string DisabilityWithWhom;
		
		public string DisabilityAmount;
		
		public Disability() {
		}

		public void Clear()
		{
			this.IsDisability = false;
			this.DisabilityWithWhom = null;
			this.DisabilityAmount = null;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class InsuranceTypes {
		
		public bool Life;
		
		public bool LongTermCare;
		
		public Disability Disability;
		
		public InsuranceOther InsuranceOther;
		
		public bool IsSecondToDie;
		
		/// <summary>
		/// The children are created here so they exist before deserialization. If the XML lacks
		/// their element, these constructed defaults remain.
		/// </summary>
		public InsuranceTypes() {
			this.Disability = new Disability();
			this.InsuranceOther = new InsuranceOther();
		}

		/// <summary>
		/// IsSecondToDie is reset here along with the other fields.
		/// </summary>
		public void Clear()
		{
			this.Life = false;
			this.IsSecondToDie = false;
			this.LongTermCare = false;
			// The children are reset in place rather than replaced, so any reference held
			// elsewhere to them stays valid and sees the cleared values.
			this.Disability.Clear();
			this.InsuranceOther.Clear();
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class BankInformation {
		
		public string BankName;
		
		/// <summary>
		/// The account kinds are independent flags, not one choice, so any combination, including
		/// none, can be stored.
		/// </summary>
		public bool IsChecking;
		
		public bool IsCD;
		
		public bool IsTrust;
		
		public bool IsSavings;
		
		public bool IsMoneyMarket;
		
		public bool IsOnlineBanking;
		
		public bool IsOther;
		
		public string Description;
		
		public BankInformation() {
		}

		public void Clear()
		{
			this.BankName = null;
			this.IsChecking = false;
			this.IsCD = false;
			this.IsTrust = false;
			this.IsSavings = false;
			this.IsMoneyMarket = false;
			this.IsOnlineBanking = false;
			this.IsOther = false;
			this.Description = null;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class BankInsurance {
		
		public BankInformation BankInformation;
		
		public InsuranceTypes InsuranceTypes;
		
		public BankInsurance() {
			// Both halves are allocated up front because Clear below calls into them without
			// checking for null.
			this.BankInformation = new BankInformation();
			this.InsuranceTypes = new InsuranceTypes();
		}

		/// <summary>
		/// The two children share no state, so the order of these calls has no effect.
		/// </summary>
		public void Clear()
		{
			this.BankInformation.Clear();
			this.InsuranceTypes.Clear();
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class OutsideAsset {
		
		public BankInsurance BankInsurance;
		
		public Assets Assets;
		
		/// <summary>
		/// Written as an attribute on the OutsideAsset element, not as a child element.
		/// </summary>
		[System.Xml.Serialization.XmlAttributeAttribute()]
		public int MemberID;

		/// <summary>
		/// XmlSerializer treats a bool named after a member plus Specified as that member's
		/// presence flag. While it is false, MemberID is left out of the output, and on reading it
		/// is set true when the attribute is present. XmlIgnore keeps the flag itself out of the
		/// XML.
		/// </summary>
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool MemberIDSpecified;

		public OutsideAsset() {
			this.BankInsurance = new BankInsurance();
			this.Assets = new Assets();
		}

		/// <summary>
		/// Zeroing MemberID alone would still emit an attribute of 0 if the flag stayed true.
		/// Resetting MemberIDSpecified is what drops the attribute.
		/// </summary>
		public void Clear()
		{
			this.BankInsurance.Clear();
			this.Assets.Clear();
			this.MemberID = 0;
			this.MemberIDSpecified = false;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class DuplicateCopy {
		
		public string Name;
		
		public Address Address;
		
		public bool Confirm;
		
		public bool Statement;
		
		public bool Proxy;

		public DuplicateCopy() {
			// Address is created eagerly so that Clear can reset it in place.
			this.Address = new Address();
		}

		public void Clear()
		{
			this.Name = null;
			this.Address.Clear();
			this.Confirm = false;
			this.Statement = false;
			this.Proxy = false;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class TemporaryAddress {

		public Address Address;
		
		/// <summary>
		/// The dates and the frequency are kept as raw strings; nothing here parses or checks their
		/// order.
		/// </summary>
		public string BeginDate;
		
		public string EndDate;
		
		public string Frequency;
		
		public bool Send1099;
		
		public TemporaryAddress() {
			this.Address = new Address();
		}

		public void Clear()
		{
			this.Address.Clear();
			this.BeginDate = null;
			this.EndDate = null;
			this.Frequency = null;
			this.Send1099 = false;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class Mail {
		
		public TemporaryAddress TemporaryAddress;
		
		/// <summary>
		/// Serialized inside a DuplicateCopies wrapper element with one DuplicateCopy child per
		/// entry. IsNullable false means a null entry is skipped rather than written as nil.
		/// </summary>
		[System.Xml.Serialization.XmlArrayItemAttribute(IsNullable=false)]
		public DuplicateCopy[] DuplicateCopies;
		
		[System.Xml.Serialization.XmlAttributeAttribute()]
		public int MemberID;

		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool MemberIDSpecified;

		public Mail() {
			this.TemporaryAddress = new TemporaryAddress();
			// Starts empty rather than null because both helpers below read Length without a null
			// check.
			this.DuplicateCopies = new DuplicateCopy[0];
		}
		
		/// <summary>
		/// Grows the array until index loc exists, filling each new slot with a fresh DuplicateCopy
		/// and keeping existing entries in order. Example: with 2 entries and loc 4, the loop runs
		/// three times and leaves 5 entries, where indexes 2 to 4 are new. A loc already in range,
		/// or a negative one, changes nothing.
		/// </summary>
		public void CheckForDuplicateCopy(int loc)
		{
			while (this.DuplicateCopies.Length-1 < loc)
			{
				// Each pass allocates an array one longer and swaps it in. Code still holding the
				// previous array keeps the old length.
				DuplicateCopy[] DC = new DuplicateCopy[this.DuplicateCopies.Length+1];
				this.DuplicateCopies.CopyTo(DC,0);
				DC[this.DuplicateCopies.Length] =  new DuplicateCopy();
				this.DuplicateCopies = DC;
			}
		}

		/// <summary>
		/// Removes the entry at loc and closes the gap, keeping the others' order: [A, B, C] with
		/// loc 1 becomes [A, C]. A loc at or beyond Length does nothing. A negative loc passes the
		/// check and makes Array.Clear throw.
		/// </summary>
		public void RemoveDuplicateCopy(int loc)
		{
			if (this.DuplicateCopies.Length>loc)
			{
				// Nulling the target slot is how the copy loop below recognizes it. This relies on
				// every other entry being non-null, as CheckForDuplicateCopy always fills the
				// slots it adds, so the new array comes out exactly one shorter.
				System.Array.Clear(this.DuplicateCopies, loc, 1);
				DuplicateCopy[] DC = new DuplicateCopy[this.DuplicateCopies.Length-1];
				int i =0;
				foreach(DuplicateCopy obj in DuplicateCopies)
				{
					if (obj!=null)
					{
						DC[i] = (DuplicateCopy)obj;
						i++;
					}
				}
				// The old array is emptied after its entries are copied, so anyone still holding
				// it sees only nulls.
				System.Array.Clear(this.DuplicateCopies, 0, this.DuplicateCopies.Length);
				this.DuplicateCopies = DC;
			}
		}

		public void Clear()
		{
			this.TemporaryAddress.Clear();
			// Tolerates a null array, which can happen if the field was set to null directly. The
			// old array is emptied before a new empty one replaces it.
			if (this.DuplicateCopies != null) System.Array.Clear(this.DuplicateCopies, 0, this.DuplicateCopies.Length);
			this.DuplicateCopies = new DuplicateCopy[0];
			this.MemberID = 0;
			this.MemberIDSpecified = false;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class BusinessInformation {
		
		public bool IsPartnerOwner;
		
		public string BusinessName;
		
		public string TypeofBusiness;
		
		/// <summary>
		/// Values such as the percentage and the employee count are held as strings, with no
		/// parsing or range check.
		/// </summary>
		public string OwnershipPercentage;
		
		public bool BusinessSuccession;

		public bool KeyPerson;

		public bool EmployeeBenefitPlan;

		public string Employees;

		public BusinessInformation() {
		}
		
		public void Clear()
		{
			this.IsPartnerOwner = false;
			this.BusinessName = null;
			this.TypeofBusiness = null;
			this.OwnershipPercentage = null;
			this.BusinessSuccession = false;
			this.KeyPerson = false;
			this.EmployeeBenefitPlan = false;
			this.Employees = null;
		}
	}

	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class Other {
		
		public bool IsOther;
		
		/// <summary>
		/// Presence flag for IsOther under the Specified pattern. While it is false, IsOther is
		/// left out of the XML whatever its value.
		/// </summary>
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool IsOtherSpecified;
		
		public string Description;

		public Other() {
		}
		
		public void Clear()
		{
			this.IsOther = false;
			this.IsOtherSpecified = false;
			this.Description = null;
		}
	}

	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class Retired {
		
		public bool IsRetired;
		
		/// <summary>
		/// Same presence rule for IsRetired. Clear resets both, so a cleared Retired emits no
		/// IsRetired element.
		/// </summary>
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool IsRetiredSpecified;
		
		public string PreviousEmployer;

		public Retired() {
		}
		
		public void Clear()
		{
			this.IsRetired = false;
			this.IsRetiredSpecified = false;
			this.PreviousEmployer = null;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class CurrentEmployer {
		
		public bool IsEmployed;
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool IsEmployerSpecified;
		
		public string Employer;
		
		public Address Address;
		
		public string Phone;
		
		public string Occupation;

		/// <summary>
		/// Address is allocated here because Clear calls Address.Clear unconditionally.
		/// </summary>
		public CurrentEmployer() {
			this.Address = new Address();
		}
		
		public void Clear()
		{
			this.IsEmployed = false;
			this.IsEmployerSpecified = false;
			this.Employer = null;
			this.Address.Clear();
			this.Phone = null;
			this.Occupation = null;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class Employment {
		
		public CurrentEmployer CurrentEmployer;
		
		public Retired Retired;
		
		/// <summary>
		/// Unlike its neighbours, this flag has no Specified partner, so it is always written, as
		/// false when unset.
		/// </summary>
		public bool Unemployed;
		
		public Other Other;
		
		public BusinessInformation BusinessInformation;
		
		[System.Xml.Serialization.XmlAttributeAttribute()]
		public int MemberID;

		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool MemberIDSpecified;

		/// <summary>
		/// All four child sections are created here, so a new Employment serializes every section
		/// even before anything is filled in.
		/// </summary>
		public Employment() {
			this.CurrentEmployer = new CurrentEmployer();
			this.Retired = new Retired();
			this.Other = new Other();
			this.BusinessInformation = new BusinessInformation();
		}

		public void Clear()
		{
			this.CurrentEmployer.Clear();
			this.Retired.Clear();
			this.Unemployed = false;
			this.Other.Clear();
			this.BusinessInformation.Clear();
			this.MemberID = 0;
			this.MemberIDSpecified = false;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class AttorneyInformation
	{

		public bool IsAttorney;

		/// <summary>
		/// Each of the four flags in this class has its own Specified partner. The partner, not the
		/// flag's value, decides whether the flag appears in the XML.
		/// </summary>
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool IsAttorneySpecified;

		public bool ClientHasAttorney;

		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool ClientHasAttorneySpecified;

		public string Name;
		
		public string Phone;
		
		public bool Contact;
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool ContactSpecified;

		public bool Share;
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool ShareSpecified;
		
		public string Company;
		
		public Address Address;
		
		public AttorneyInformation() {
			this.Address = new Address();
		}

		/// <summary>
		/// Resets every flag together with its Specified partner, so a cleared instance serializes
		/// with none of the four flags present.
		/// </summary>
		public void Clear()
		{
			this.IsAttorney = false;
			this.IsAttorneySpecified = false;
			this.ClientHasAttorney = false;
			this.ClientHasAttorneySpecified = false;
			this.Name = null;
			this.Address.Clear();
			this.Phone = null;
			this.Contact = false;
			this.ContactSpecified = false;
			this.Share = false;
			this.ShareSpecified = false;
			this.Company = null;
		}
	}

	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class CPAInformation {

		/// <summary>
		/// Mirrors AttorneyInformation field for field apart from IsCPA. The two classes share no
		/// code, so a change to one must be repeated by hand in the other.
		/// </summary>
		public bool IsCPA;

		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool IsCPASpecified;

		public bool ClientHasAttorney;

		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool ClientHasAttorneySpecified;

		public string Name;
		
		public string Phone;
		
		public bool Contact;
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool ContactSpecified;

		public bool Share;
		
		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool ShareSpecified;
		
		public string Company;
		
		public Address Address;
		
		public CPAInformation() {
			this.Address = new Address();
		}

		public void Clear()
		{
			this.IsCPA = false;
			this.IsCPASpecified = false;
			this.ClientHasAttorney = false;
			this.ClientHasAttorneySpecified = false;
			this.Name = null;
			this.Address.Clear();
			this.Phone = null;
			this.Contact = false;
			this.ContactSpecified = false;
			this.Share = false;
			this.ShareSpecified = false;
			this.Company = null;
		}
	}

	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class Legal {

		public AttorneyInformation AttorneyInformation;

		public CPAInformation CPAInformation;

		[System.Xml.Serialization.XmlAttributeAttribute()]
		public int MemberID;

		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool MemberIDSpecified;

		/// <summary>
		/// Both child objects are created before any deserialization, so an XML document that has
		/// only one of them still leaves the other non-null.
		/// </summary>
		public Legal() {
			this.AttorneyInformation = new AttorneyInformation();
			this.CPAInformation = new CPAInformation();
		}

		/// <summary>
		/// Children are cleared in place, then the attribute is dropped by resetting
		/// MemberIDSpecified.
		/// </summary>
		public void Clear()
		{
			this.AttorneyInformation.Clear();
			this.CPAInformation.Clear();
			this.MemberID = 0;
			this.MemberIDSpecified = false;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class Bank {
		
		/// <summary>
		/// Flag and the two strings are independent; setting IsBank false does not blank the
		/// strings, only Clear does.
		/// </summary>
		public bool IsBank;
		
		public string BankPosition;
		
		public string BankCompanyName;

		public Bank() {
		}
		
		public void Clear()
		{
			this.IsBank = false;
			this.BankPosition = null;
			this.BankCompanyName = null;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class InsuranceCompany {
		
		/// <summary>
		/// Same flag-plus-strings shape as Bank, with the same independence between the flag and
		/// the text.
		/// </summary>
		public bool IsInsuranceCompany;
		
		public string InsurancePosition;
		
		public string InsuranceCompanyName;

		public InsuranceCompany() {
		}
		
		public void Clear()
		{
			this.IsInsuranceCompany = false;
			this.InsurancePosition = null;
			this.InsuranceCompanyName = null;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class MemberFirm {
		
		public bool IsMember;
		
		public string MemberFirmName;

		public MemberFirm() {
		}
		
		public void Clear()
		{
			this.IsMember = false;
			this.MemberFirmName = null;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class ExchangeFirm {
		
		public bool IsExchange;
		
		public string ExchangeName;

		public ExchangeFirm() {
		}
		
		public void Clear()
		{
			this.IsExchange = false;
			this.ExchangeName = null;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class EmployerOfClient {
		
		/// <summary>
		/// A standalone flag beside four sub-sections, each of which pairs its own flag with name
		/// text.
		/// </summary>
		public bool IsNASD;
		
		public ExchangeFirm ExchangeFirm;
		
		public MemberFirm MemberFirm;
		
		public InsuranceCompany InsuranceCompany;
		
		public Bank Bank;

		public EmployerOfClient() {
			this.ExchangeFirm = new ExchangeFirm();
			this.MemberFirm = new MemberFirm();
			this.InsuranceCompany = new InsuranceCompany();
			this.Bank = new Bank();
		}
		
		/// <summary>
		/// Resets the flag, then each sub-section in place. Only Clear touches all five parts
		/// together.
		/// </summary>
		public void Clear()
		{
			this.IsNASD = false;
			this.ExchangeFirm.Clear();
			this.MemberFirm.Clear();
			this.InsuranceCompany.Clear();
			this.Bank.Clear();
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class ClientRelative {

		public bool IsClientRelativeOfEmployee;
		
		public string RelativeName;

		public ClientRelative() {
		}
		
		public void Clear()
		{
			this.IsClientRelativeOfEmployee = false;
			this.RelativeName = null;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class ClientCompanyRelationship {
		
		public bool IsClientEmployee;
		
		/// <summary>
		/// ClientRelative is nested inside this class, so its Clear runs as part of this one.
		/// </summary>
		public ClientRelative ClientRelative;
		
		public bool IsClientCompanyOfficer;

		public ClientCompanyRelationship() {
			this.ClientRelative = new ClientRelative();
		}
		
		public void Clear()
		{
			this.IsClientEmployee = false;
			this.ClientRelative.Clear();
			this.IsClientCompanyOfficer = false;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class OfficerStatus {
		
		public bool CurrentlyOfficer;
		
		public string OfficerCompanyNames;

		public OfficerStatus() {
		}
		
		public void Clear()
		{
			this.CurrentlyOfficer = false;
			this.OfficerCompanyNames = null;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class PublicSecurities {
		
		/// <summary>
		/// The flag and the free-text company list are not linked in code; either can be set
		/// without the other.
		/// </summary>
		public bool Client10Percent;
		
		public string PublicCompanyNames;

		public PublicSecurities() {
		}
		
		public void Clear()
		{
			this.Client10Percent = false;
			this.PublicCompanyNames = null;
		}
	}

	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class Security
	{

		public PublicSecurities PublicSecurities;

		public OfficerStatus OfficerStatus;

		public ClientCompanyRelationship ClientCompanyRelationship;

		public EmployerOfClient EmployerOfClient;

		[System.Xml.Serialization.XmlAttributeAttribute()]
		public int MemberID;

		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool MemberIDSpecified;

		/// <summary>
		/// All four disclosure sections are built here, so Clear and the serializer always find
		/// them non-null.
		/// </summary>
		public Security()
		{
			this.PublicSecurities = new PublicSecurities();
			this.OfficerStatus = new OfficerStatus();
			this.ClientCompanyRelationship = new ClientCompanyRelationship();
			this.EmployerOfClient = new EmployerOfClient();
		}
		
		/// <summary>
		/// Clears each section in place, then drops the MemberID attribute through its Specified
		/// flag.
		/// </summary>
		public void Clear()
		{
			this.PublicSecurities.Clear();
			this.OfficerStatus.Clear();
			this.ClientCompanyRelationship.Clear();
			this.EmployerOfClient.Clear();
			this.MemberID = 0;
			this.MemberIDSpecified = false;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class PhysicalAddress {
		
		public string StreetAddr1;
		
		public string StreetAddr2;
		
		public string City;
		
		public string StateCountry;
		
		public string ZipCode;

		public PhysicalAddress() {
		}
		
		/// <summary>
		/// Every part returns to null, so none of these elements appears in the next serialized
		/// output.
		/// </summary>
		public void Clear()
		{
			this.StreetAddr1 = null;
			this.StreetAddr2 = null;
			this.City = null;
			this.StateCountry = null;
			this.ZipCode = null;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class PreferredContactMethod {
		
		/// <summary>
		/// The three channel flags are independent and are not tied in code to the Preferred
		/// strings below.
		/// </summary>
		public bool Mail;
		
		public bool Email;
		
		public bool Phone;
		
		public string BestContactTime;
		
		public string PreferredAddress;
		
		public string PreferredLocation;

		public bool InvestmentEmail;

		public PreferredContactMethod() {
		}
		
		/// <summary>
		/// All fields are plain values, so the order of these assignments does not matter.
		/// </summary>
		public void Clear()
		{
			this.BestContactTime = null;
			this.PreferredAddress = null;
			this.PreferredLocation = null;
			this.InvestmentEmail = false;
			this.Mail = false;
			this.Email = false;
			this.Phone = false;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class EmailAddresses
	{
		
		public string Primary;

		public string Secondary;

		public EmailAddresses() {
		}

		public void Clear()
		{
			this.Primary = null;
			this.Secondary = null;
		}
	}

	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class Contact
	{

		/// <summary>
		/// Contact groups four child objects created in its constructor plus the MemberID
		/// attribute.
		/// </summary>
		public PhoneNumber PhoneNumber;

		public EmailAddresses EmailAddresses;

		public PreferredContactMethod PreferredContactMethod;

		public PhysicalAddress PhysicalAddress;

		[System.Xml.Serialization.XmlAttributeAttribute()]
		public int MemberID;

		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool MemberIDSpecified;

		public Contact()
		{
			this.PhoneNumber = new PhoneNumber();
			this.EmailAddresses = new EmailAddresses();
			this.PreferredContactMethod = new PreferredContactMethod();
			this.PhysicalAddress = new PhysicalAddress();
		}
		
		/// <summary>
		/// Each child is cleared in place, so references to PhoneNumber or EmailAddresses held
		/// elsewhere see the reset.
		/// </summary>
		public void Clear()
		{
			this.PhoneNumber.Clear();
			this.EmailAddresses.Clear();
			this.PreferredContactMethod.Clear();
			this.PhysicalAddress.Clear();
			this.MemberID = 0;
			this.MemberIDSpecified = false;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class PhoneNumber {
		
		/// <summary>
		/// Numbers and the extension are stored as entered, with no format enforced.
		/// </summary>
		public string Home;
		
		public string Work;
		
		public string WorkExt;
		
		public string Mobile;
		
		public string Fax;

		public PhoneNumber() {
		}
		
		public void Clear()
		{
			this.Home = null;
			this.Work = null;
			this.WorkExt = null;
			this.Mobile = null;
			this.Fax = null;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class AssociatesName {
		
		public Name Name;
		
		public Address Address;
		
		public SSNTaxID SSNTaxID;
		
		public PhoneNumber PhoneNumber;
		
		/// <summary>
		/// For entries after a removed one, Names.RemoveAssociate lowers this value by one.
		/// </summary>
		[System.Xml.Serialization.XmlAttributeAttribute()]
		public int MemberID;

		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool MemberIDSpecified;

		/// <summary>
		/// PhoneNumber is created here, as it is in Contact, so the same class serves both parents.
		/// </summary>
		public AssociatesName() {
			this.Name = new Name();
			this.Address = new Address();
			this.SSNTaxID = new SSNTaxID();
			this.PhoneNumber = new PhoneNumber();
		}

		public void Clear()
		{
			this.Name.Clear();
			this.Address.Clear();
			this.SSNTaxID.Clear();
			this.PhoneNumber.Clear();
			this.MemberID = 0;
			this.MemberIDSpecified = false;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class Name
	{

		/// <summary>
		/// XmlSerializer writes fields in declaration order, so Suffix is emitted before FirstName.
		/// </summary>
		public string Suffix;

		public string FirstName;

		public string MiddleInitial;

		public string LastName;

		public Name() {
		}

		public void Clear()
		{
			this.Suffix = null;
			this.FirstName = null;
			this.MiddleInitial = null;
			this.LastName = null;
		}
	}

	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class SpouseHolderName {
		
		public Name Name;
		
		public Address Address;
		
		public string CountryOfCitizenship;
		
		public string DateOfBirth;
		
		public SSNTaxID SSNTaxID;
		
		[System.Xml.Serialization.XmlAttributeAttribute()]
		public int MemberID;

		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool MemberIDSpecified;

		/// <summary>
		/// Only the three object fields need allocating. The string fields start as null and are
		/// omitted from the XML until set.
		/// </summary>
		public SpouseHolderName() {
			this.Name = new Name();
			this.Address = new Address();
			this.SSNTaxID = new SSNTaxID();
		}

		public void Clear()
		{
			this.Name.Clear();
			this.Address.Clear();
			this.CountryOfCitizenship = null;
			this.DateOfBirth = null;
			this.SSNTaxID.Clear();
			this.MemberID = 0;
			this.MemberIDSpecified = false;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class BeneficiaryName {
		
		public Name Name;
		
		public Address Address;
		
		public SSNTaxID SSNTaxID;
		
		public string DateOfBirth;
		
		public string Relationship;
		
		public string TypeOfBeneficiary;
		
		/// <summary>
		/// Kept as a string; nothing here checks that the shares across beneficiaries add up.
		/// </summary>
		public string SharePercentage;
		
		/// <summary>
		/// For entries after a removed one, Names.RemoveBeneficiary lowers this value by one.
		/// </summary>
		[System.Xml.Serialization.XmlAttributeAttribute()]
		public int MemberID;

		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool MemberIDSpecified;

		public BeneficiaryName() {
			this.Name = new Name();
			this.Address = new Address();
			this.SSNTaxID = new SSNTaxID();
		}

		public void Clear()
		{
			this.Name.Clear();
			this.Address.Clear();
			this.Relationship = null;
			this.DateOfBirth = null;
			this.SSNTaxID.Clear();
			this.TypeOfBeneficiary = null;
			this.SharePercentage = null;
			this.MemberID = 0;
			this.MemberIDSpecified = false;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class PrimaryName {
		
		public Name Name;
		
		public Address Address;
		
		public string CountryOfCitizenship;
		
		public string DateOfBirth;
		
		public string CostBasis;
		
		public string ShortName1;
		
		public string ShortName2;
		
		[System.Xml.Serialization.XmlAttributeAttribute()]
		public int MemberID;

		[System.Xml.Serialization.XmlIgnoreAttribute()]
		public bool MemberIDSpecified;

		/// <summary>
		/// Creates only Name and Address, since this class has no SSNTaxID child.
		/// </summary>
		public PrimaryName() {
			this.Name = new Name();
			this.Address = new Address();
		}

		public void Clear()
		{
			this.Name.Clear();
			this.Address.Clear();
			this.CountryOfCitizenship = null;
			this.DateOfBirth = null;
			this.CostBasis = null;
			this.ShortName1 = null;
			this.ShortName2 = null;
			this.MemberID = 0;
			this.MemberIDSpecified = false;
		}
	}

	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class Names {

		public PrimaryName PrimaryName;

		/// <summary>
		/// Items holds three element types in one array. XmlSerializer writes each entry under the
		/// element name mapped to its runtime type and, on reading, picks the type from the element
		/// name, so the mixed order survives a round trip.
		/// </summary>
		[System.Xml.Serialization.XmlElementAttribute("AssociatesName", typeof(AssociatesName))]
		[System.Xml.Serialization.XmlElementAttribute("BeneficiaryName", typeof(BeneficiaryName))]
		[System.Xml.Serialization.XmlElementAttribute("SpouseHolderName", typeof(SpouseHolderName))]
		public object[] Items;

		public Names() {
			this.PrimaryName = new PrimaryName();
			this.Items = new object[0];
		}

		/// <summary>
		/// Pads Items up to index loc with new entries of the type given by name, one slot per
		/// pass. Example: with one entry, CheckForItem("BeneficiaryName", 2) appends two
		/// BeneficiaryName objects, for three in all. A loc already in range changes nothing.
		/// </summary>
		public void CheckForItem(string name, int loc)
		{
			if (this.Items == null) this.Items = new object[0];
			while (this.Items.Length-1 < loc)
			{
				switch (name)
				{

					case "BeneficiaryName":
						// The grown array's runtime type is BeneficiaryName[], so CopyTo needs
						// every existing item to be a BeneficiaryName. Afterwards, Items can hold
						// only that type even though it is declared object[].
						BeneficiaryName[] BN = new BeneficiaryName[this.Items.Length+1];
						this.Items.CopyTo(BN,0);
						BN[this.Items.Length] = new BeneficiaryName();
						this.Items = BN;
						break;

					case "SpouseHolderName":
						SpouseHolderName[] SHN = new SpouseHolderName[this.Items.Length+1];
						this.Items.CopyTo(SHN,0);
						SHN[this.Items.Length] = new SpouseHolderName();
						this.Items = SHN;
						break;

					case "AssociatesName":
						AssociatesName[] AN = new AssociatesName[this.Items.Length+1];
						this.Items.CopyTo(AN,0);
						AN[this.Items.Length] = new AssociatesName();
						this.Items = AN;
						break;
				}
			}
		}
		/// <summary>
		/// Reading this property replaces a null Items with an empty array, so code after any read
		/// can rely on Items being non-null.
		/// </summary>
		public int ItemsLength
		{
			get
			{
				if (this.Items != null) return this.Items.Length;
				else
				{
					this.Items = new object[0];
					return 0;
				}
			}
		}
		/// <summary>
		/// Returns 0 on success and 1 when Items is null, when loc is not below the length, or when
		/// any step throws. A negative loc reaches Array.Clear, which throws, so the result is 1.
		/// </summary>
		public int RemoveBeneficiary(int loc)
		{
			if(this.Items != null)
			{
				if (ItemsLength>loc)
				{
					try
					{
						System.Array.Clear(this.Items, loc, 1);
						BeneficiaryName[] BN = new BeneficiaryName[this.Items.Length-1];
						int i =0;
						// save turns true at the cleared slot, so only entries after the removed
						// one have MemberID lowered by one. Example: IDs 0, 1, 2 with loc 1 give
						// two entries with IDs 0 and 1, the last moving from 2 to 1.
						bool save = false;
						foreach(object obj in Items)
						{
							if (obj!=null)
							{
								// The cast needs every remaining item to be a BeneficiaryName. Any
								// other type throws and is turned into a return value of 1.
								BN[i] = (BeneficiaryName)obj;
								if (save) BN[i].MemberID--;
								i++;
							}
							else save = true;
						}
						// The old array is emptied after copying, so anyone still holding it sees
						// only nulls.
						System.Array.Clear(this.Items, 0, this.Items.Length);
						this.Items = BN;
					}
					catch
					{
						return 1;
					}
				}
				else return 1;
				return 0;
			}
			else return 1;
		}
		/// <summary>
		/// Follows the same steps and return codes as RemoveBeneficiary, but casts to
		/// AssociatesName, so it needs an Items array of associates only.
		/// </summary>
		public int RemoveAssociate(int loc)
		{
			if(this.Items != null)
			{
				if (this.ItemsLength>loc)
				{
					try
					{
						System.Array.Clear(this.Items, loc, 1);
						AssociatesName[] AN = new AssociatesName[this.Items.Length-1];
						int i =0;
						bool save = false;
						foreach(object obj in this.Items)
						{
							if (obj!=null)
							{
								AN[i] = (AssociatesName)obj;
								// Only entries after the removed slot are renumbered; those before
								// it keep their MemberID.
								if(save) AN[i].MemberID--;
								i++;
							}
							else save = true;
						}
						System.Array.Clear(this.Items, 0, this.Items.Length);
						this.Items = AN;
					}
					catch
					{
						return 1;
					}
				}
				else return 1;
				return 0;
			}
			else return 1;
		}

		public void Clear()
		{
			this.PrimaryName.Clear();
			// The old array is emptied before a fresh empty one replaces it, leaving PrimaryName
			// as the only populated part.
			if (this.Items != null) System.Array.Clear(this.Items, 0, this.ItemsLength);
			this.Items = new object[0];
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class AccountDetailOptions {
		
		public bool Options;
		
		public string OptionLevel;

		public AccountDetailOptions() {
		}

		public void Clear()
		{
			// The flag and the level text are reset together, so neither survives a Clear.
			this.Options = false;
			this.OptionLevel = null;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class NYSERegistration {
		
		public string Line1;
		
		public string Line2;
		
		public string Line3;
		
		public string Line4;
		
		public string Line5;
		
		public string Line6;
		
		/// <summary>
		/// LineCount is a string of its own; nothing here keeps it in step with how many of the six
		/// lines are filled.
		/// </summary>
		public string LineCount;

		public NYSERegistration() {
		}

		public void Clear()
		{
			this.Line1 = null;
			this.Line2 = null;
			this.Line3 = null;
			this.Line4 = null;
			this.Line5 = null;
			this.Line6 = null;
			this.LineCount = null;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class AccountInstructions {
		
		public string Stock;
		
		public string Cash;
		
		public string Dividend;
		
		public string Reinvestment;
		
		public string InvestmentStyle;
		
		/// <summary>
		/// The two flags are always written, while the instruction strings appear only once set.
		/// </summary>
		public bool ReinvestPrincipal;
		
		public bool Receive1099;

		public AccountInstructions() {
		}

		public void Clear()
		{
			this.Stock = null;
			this.Cash = null;
			this.Dividend = null;
			this.Reinvestment = null;
			this.InvestmentStyle = null;
			this.ReinvestPrincipal = false;
			this.Receive1099 = false;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class W8 {

		/// <summary>
		/// Four independent flags; any combination, including all or none, can be stored.
		/// </summary>
		public bool BEN;
		
		public bool CI;
		
		public bool EXP;
		
		public bool IMY;

		public W8() {
		}

		public void Clear()
		{
			this.BEN = false;
			this.CI = false;
			this.EXP = false;
			this.IMY = false;
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class Securities {
		
		/// <summary>
		/// XmlElement on an array drops the wrapper element, so each entry is written as a sibling
		/// Security element directly under Securities. These plural classes have no Clear of their
		/// own.
		/// </summary>
		[System.Xml.Serialization.XmlElementAttribute("Security")]
		public Security[] Security;
		
		public Securities() {
			this.Security = new Security[0];
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class Contacts
	{
		
		[System.Xml.Serialization.XmlElementAttribute("Contact")]
		public Contact[] Contact;

		public Contacts() {
			// Starts empty, so a new Contacts serializes with no Contact elements rather than
			// failing on a null array.
			this.Contact = new Contact[0];
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class Employments {
		
		/// <summary>
		/// Same unwrapped layout as Securities: one Employment element per array entry.
		/// </summary>
		[System.Xml.Serialization.XmlElementAttribute("Employment")]
		public Employment[] Employment;
		
		public Employments() {
			this.Employment = new Employment[0];
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class InvestmentGoals {
		
		/// <summary>
		/// Entries are written as repeated Type elements, and the same element name is used again
		/// in InvestmentExperience.
		/// </summary>
		[System.Xml.Serialization.XmlElementAttribute("Type")]
		public Type[] Type;

		public InvestmentGoals() {
			this.Type = new Type[0];
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class InvestmentExperience {
		
		[System.Xml.Serialization.XmlElementAttribute("Type")]
		public Type[] Type;
		
		public InvestmentExperience() {
			this.Type = new Type[0];
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class Families {
		
		/// <summary>
		/// One Family element per entry. The array starts empty and grows only by assigning a new
		/// array.
		/// </summary>
		[System.Xml.Serialization.XmlElementAttribute("Family")]
		public Family[] Family;
		
		public Families() {
			this.Family = new Family[0];
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class Financials {
		
		[System.Xml.Serialization.XmlElementAttribute("Financial")]
		public Financial[] Financial;
		
		public Financials() {
			this.Financial = new Financial[0];
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class Legals {
		
		/// <summary>
		/// One Legal element per entry, each carrying its own MemberID attribute when that is
		/// flagged as specified.
		/// </summary>
		[System.Xml.Serialization.XmlElementAttribute("Legal")]
		public Legal[] Legal;
		
		public Legals() {
			this.Legal = new Legal[0];
		}
	}
	
	[System.SerializableAttribute()]
	[System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
	public class Mails
	{
		
		/// <summary>
		/// One Mail element per entry. Each Mail manages its own DuplicateCopies through its helper
		/// methods.
		/// </summary>
		[System.Xml.Serialization.XmlElementAttribute("Mail")]
		public Mail[] Mail;
		
		public Mails() {
			this.Mail = new Mail[0];
		}
	}
}
