/*
 * Stores three strings (a tag name, element data and attribute data) in a mutable object whose
 * properties read and write the fields directly, with no checks.
 */
namespace XMLTypes
{
  public  class  cXMLObject
  {
    private    string    strCtrlTagName;
    private    string    strElementData;
    private    string    strAttrData;

    /// <summary>
    /// Sets all three fields to empty strings, so a default object returns "" from every property
    /// instead of null.
    /// </summary>
    public     cXMLObject()
    {
      strCtrlTagName = "";
      strElementData = "";
      strAttrData = "";
    }

    public     cXMLObject ( string    tag, 
                            string    ele,
                            string    attr )
    {
      strCtrlTagName = tag;
      strElementData = ele;
      strAttrData = attr;
    }
    
    /// <summary>
    /// Leaves attribute data empty. Both argument-taking constructors store the values as passed,
    /// null included.
    /// </summary>
    public     cXMLObject ( string    tag, 
                            string    ele )
    {
      strCtrlTagName = tag;
      strElementData = ele;
      strAttrData = "";
    }
  
    public    string    CtrlTagName
    {
      get { return strCtrlTagName;  }
      set { strCtrlTagName = value; }
    } // end line ( Property for:    CtrlTagName  )

    public    string    ElementData
    {
      get { return strElementData;  }
      set { strElementData = value; }
    } // end line ( Property for:    ElementData  )

    public    string    AttrData
    {
      get { return strAttrData;  }
      set { strAttrData = value; }
    } // end line ( Property for:    AttrData  )
	}// end class: cXMLObject   
} // end namespace:  XMLTypes
