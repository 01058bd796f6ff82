using System.Collections;
namespace WizardClassCreator
{
	/// <summary>
	/// Tag-to-index tables shared by the Set methods, which fill each one on first use.
	/// </summary>
	internal static class LookupTables
	{
		public static Hashtable DuplicateCopyJointTags;
		public static Hashtable DuplicateCopyPrimaryTags;
		public static Hashtable EmploymentJointTags;
		public static Hashtable EmploymentPrimaryTags;
		public static Hashtable AttorneyJointTags;
		public static Hashtable AttorneyPrimaryTags;
	}
}
