/*
 * Defines plain data classes that XmlSerializer maps to and from XML, each usable as a document
 * root with no namespace. The wrapper classes hold one array whose items are written as repeated,
 * same-named child elements, and their constructors start that array empty rather than null. The
 * three enums are left out of generated schemas.
 */
using System.Xml.Serialization;

namespace WizardXMLBinary {

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
    public class DuplicateCopies {
        
        /// <summary>
        /// Naming the element on an array field writes each item as a sibling DuplicateCopy element
        /// under the root, with no extra container element.
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("DuplicateCopy")]
        public DuplicateCopy[] DuplicateCopy;

        public DuplicateCopies() {
            // A new instance has Length 0 instead of null, so callers can loop over it without a
            // null check.
            this.DuplicateCopy = new DuplicateCopy[0];
        }
    }

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
    public class PhoneNumbers {
        
        /// <summary>
        /// Each field becomes a child element named after the field; a null string is left out of
        /// the output.
        /// </summary>
        public string Home;
        
        public string Work;
        
        public string WorkExt;
        
        public string Mobile;
        
        public string Fax;
    }

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
    public class OutsideAssets {
        
        [System.Xml.Serialization.XmlElementAttribute("OutsideAsset")]
        public OutsideAsset[] OutsideAsset;

        public OutsideAssets() {
            this.OutsideAsset = new OutsideAsset[0];
        }
    }

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
    public class BankOther {
        
        /// <summary>
        /// As a value type this is always written, as "true" or "false".
        /// </summary>
        public bool IsOther;
        
        public string Description;
    }

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
    public class Retirements {
        
        [System.Xml.Serialization.XmlElementAttribute("Retirement")]
        public Retirement[] Retirement;

        public Retirements() {
            this.Retirement = new Retirement[0];
        }
    }

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlRootAttribute(Namespace="", IsNullable=false)]
    public class RetirementPlan {
        
        [System.Xml.Serialization.XmlElementAttribute("RetirementType")]
        public RetirementType[] RetirementType;

        public RetirementPlan() {
            this.RetirementType = new RetirementType[0];
        }
    }

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(IncludeInSchema=false)]
    public enum ItemChoiceType {
        
        USCitizen,
        
        Foreign,
        
        NRA,
    }

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(IncludeInSchema=false)]
    public enum ItemChoiceType1 {
        
        Email,
        
        Phone,
        
        Mail,
    }

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(IncludeInSchema=false)]
    public enum ItemChoiceType2 {
        
        Male,
        
        Female,
    }
}
