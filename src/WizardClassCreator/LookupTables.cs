using System.Collections;
namespace WizardClassCreator
{
	/// <summary>
	/// Tag-to-index tables shared by the Set methods, which fill each one on first use.
	/// </summary>
	internal static class LookupTables
	{
		public static Hashtable LookupTable10;
		public static Hashtable LookupTable11;
		public static Hashtable LookupTable12;
		public static Hashtable LookupTable13;
		public static Hashtable LookupTable14;
		public static Hashtable LookupTable15;
	}
}
