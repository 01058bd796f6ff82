/*
 * Copies tagged values from lists of cXMLObject entries into the account at index loc of petuna,
 * and saves or loads the whole petuna object through WizardSerializer in XML, SOAP or binary form.
 * SetAccountInformation looks up each entry's CtrlTagName in a static table built on first use,
 * then switches on the resulting number to write ElementData into AccountInformation or its
 * SSNTaxID and W8 parts. SetNYSERegistration writes the six registration lines and the line count
 * by direct string comparison. Every setter writes through petuna.AcctType[loc] and its nested
 * objects, so these must already exist or a NullReferenceException follows.
 */
using System;
using System.Collections;
using XMLTypes;
namespace WizardClassCreator {
public partial class ClassCreator {
 /// <summary>
 /// Maps each recognised tag name to its case number in the switch below, so keys and case numbers
 /// must be kept in step. It stays null until the first call builds it, and is then shared by every
 /// instance.
 /// </summary>
 static Hashtable AccountTagIndexes = null;

 private void SetAccountInformation(int loc, ArrayList ary)
 {
  if (AccountTagIndexes == null) {
  Hashtable htable = new Hashtable(32, .5f);
  htable.Add("Number", 0);
  htable.Add("Type", 1);
  htable.Add("Managed", 2);
  htable.Add("Plan", 3);
  htable.Add("BusinessType", 4);
  htable.Add("RepNumber", 5);
  htable.Add("TaxNumber", 6);
  htable.Add("TaxType", 7);
  htable.Add("HowAcquired", 8);
  htable.Add("AcquiredExplanation", 9);
  htable.Add("AccountResidency", 10);
  htable.Add("InitialTransaction", 11);
  htable.Add("BEN", 12);
  htable.Add("CI", 13);
  htable.Add("EXP", 14);
  htable.Add("IMY", 15);

  AccountTagIndexes = htable;
  }
  // Entries are applied in list order, so if a tag appears twice the later value overwrites the
  // earlier one.
  foreach(cXMLObject obj in ary)
  {
   string sw1 = obj.CtrlTagName;
   // locSw1 first holds the tag name as the lookup key, then is overwritten by the lookup result:
   // a boxed int, or null for an unknown tag.
   object locSw1 = sw1;

   // A Hashtable indexer throws on a null key, so entries without a tag name are skipped here.
   // Unknown names return null and are skipped on the next line. For example, "TaxType" gives 7,
   // so its ElementData lands in SSNTaxID.TaxType.
   if(sw1 != null)
   if ((locSw1 = AccountTagIndexes[locSw1]) != null) {

    switch((int)locSw1)
    {
    // The number is copied into three fields, and both Specified flags are set so AccountNumber
    // and AccountID are marked as present.
    case 0: //Number
     petuna.AcctType[loc].AccountDetail.AccountInformation.Number = obj.ElementData;
     petuna.AcctType[loc].AccountNumber = obj.ElementData;
     petuna.AcctType[loc].AccountNumberSpecified = true;
     petuna.AcctType[loc].AccountID= obj.ElementData;
     petuna.AcctType[loc].AccountIDSpecified = true;
     break;
    case 1: //Type
     petuna.AcctType[loc].AccountDetail.AccountInformation.Type = obj.ElementData;
     break;
    case 2: //Managed
     // Convert.ToBoolean accepts "True" or "False" in any case and gives false for null. It throws
     // FormatException for text such as "1" or "yes", which ends the whole loop; the W8 flags
     // below behave the same way.
     petuna.AcctType[loc].AccountDetail.AccountInformation.Managed = Convert.ToBoolean(obj.ElementData);
     break;
    case 3: //Plan
     petuna.AcctType[loc].AccountDetail.AccountInformation.Plan = obj.ElementData;
     break;
    case 4: //BusinessType
     petuna.AcctType[loc].AccountDetail.AccountInformation.BusinessType = obj.ElementData;
     break;
    case 5: //RepNumber
     petuna.AcctType[loc].AccountDetail.AccountInformation.RepNumber = obj.ElementData;
     break;
    case 6: //TaxNumber
     petuna.AcctType[loc].AccountDetail.AccountInformation.SSNTaxID.TaxNumber = obj.ElementData;
     break;
    case 7: //TaxType
     petuna.AcctType[loc].AccountDetail.AccountInformation.SSNTaxID.TaxType = obj.ElementData;
     break;
    case 8: //HowAcquired
     petuna.AcctType[loc].AccountDetail.AccountInformation.HowAcquired = obj.ElementData;
     break;
    case 9: //AcquiredExplanation
     petuna.AcctType[loc].AccountDetail.AccountInformation.AcquiredExplanation = obj.ElementData;
     break;
    case 10: //AccountResidency
     petuna.AcctType[loc].AccountDetail.AccountInformation.AccountResidency = obj.ElementData;
     break;
    case 11: //InitialTransaction
     petuna.AcctType[loc].AccountDetail.AccountInformation.InitialTransaction = obj.ElementData;
     break;
    case 12: //BEN
     petuna.AcctType[loc].AccountDetail.AccountInformation.W8.BEN = Convert.ToBoolean(obj.ElementData);
     break;
    case 13: //CI
     petuna.AcctType[loc].AccountDetail.AccountInformation.W8.CI = Convert.ToBoolean(obj.ElementData);
     break;
    case 14: //EXP
     petuna.AcctType[loc].AccountDetail.AccountInformation.W8.EXP = Convert.ToBoolean(obj.ElementData);
     break;
    case 15: //IMY
     petuna.AcctType[loc].AccountDetail.AccountInformation.W8.IMY = Convert.ToBoolean(obj.ElementData);
     break;
    }
   }
  } //foreach
 }
 /// <summary>
 /// Single-entry form. Comparisons are case-sensitive, an unmatched tag changes nothing, and
 /// LineCount is stored as text without being checked against the lines that were set.
 /// </summary>
 private void SetNYSERegistration(int loc, cXMLObject obj)
 {
  if (obj.CtrlTagName == "Line1")
   petuna.AcctType[loc].AccountDetail.NYSERegistration.Line1 = obj.ElementData;
  else if (obj.CtrlTagName == "Line2")
   petuna.AcctType[loc].AccountDetail.NYSERegistration.Line2 = obj.ElementData;
  else if (obj.CtrlTagName == "Line3")
   petuna.AcctType[loc].AccountDetail.NYSERegistration.Line3 = obj.ElementData;
  else if (obj.CtrlTagName == "Line4")
   petuna.AcctType[loc].AccountDetail.NYSERegistration.Line4 = obj.ElementData;
  else if (obj.CtrlTagName == "Line5")
   petuna.AcctType[loc].AccountDetail.NYSERegistration.Line5 = obj.ElementData;
  else if (obj.CtrlTagName == "Line6")
   petuna.AcctType[loc].AccountDetail.NYSERegistration.Line6 = obj.ElementData;
  else if (obj.CtrlTagName == "LineCount")
   petuna.AcctType[loc].AccountDetail.NYSERegistration.LineCount = obj.ElementData;
 }

 /// <summary>
 /// List form with the same rules for each entry; a later duplicate tag overwrites an earlier one.
 /// </summary>
 private void SetNYSERegistration(int loc, ArrayList ary)
 {
  foreach(cXMLObject obj in ary)
  {
   if (obj.CtrlTagName == "Line1")
    petuna.AcctType[loc].AccountDetail.NYSERegistration.Line1 = obj.ElementData;
   else if (obj.CtrlTagName == "Line2")
    petuna.AcctType[loc].AccountDetail.NYSERegistration.Line2 = obj.ElementData;
   else if (obj.CtrlTagName == "Line3")
    petuna.AcctType[loc].AccountDetail.NYSERegistration.Line3 = obj.ElementData;
   else if (obj.CtrlTagName == "Line4")
    petuna.AcctType[loc].AccountDetail.NYSERegistration.Line4 = obj.ElementData;
   else if (obj.CtrlTagName == "Line5")
    petuna.AcctType[loc].AccountDetail.NYSERegistration.Line5 = obj.ElementData;
   else if (obj.CtrlTagName == "Line6")
    petuna.AcctType[loc].AccountDetail.NYSERegistration.Line6 = obj.ElementData;
   else if (obj.CtrlTagName == "LineCount")
    petuna.AcctType[loc].AccountDetail.NYSERegistration.LineCount = obj.ElementData;
  }
 }

 public void XMLSerialize(string strFileName)
 {
  // Writes the entire petuna tree, including all accounts, to the named file.
  WizardSerializer.Serializer.XMLSerialize(strFileName, petuna);
 }

 public void XMLDeserialize(string strFileName)
 {
  // Replaces petuna with the loaded object, discarding anything set before. The file must be in
  // the format written by the matching save method, and the same pairing holds for the SOAP and
  // binary forms.
  petuna = WizardSerializer.Serializer.XMLDeserialize(strFileName);
 }

 public void SoapSerialize(string strFileName)
 {
  WizardSerializer.Serializer.SoapSerialize(strFileName, petuna);
 }

 public void SoapDeserialize(string strFileName)
 {
  petuna = WizardSerializer.Serializer.SoapDeserialize(strFileName);
 }

 public void BinarySerialize(string strFileName)
 {
  WizardSerializer.Serializer.BinarySerialize(strFileName, petuna);
 }

 public void BinaryDeserialize(string strFileName)
 {
  petuna = WizardSerializer.Serializer.BinaryDeserialize(strFileName);
 }
}

}
