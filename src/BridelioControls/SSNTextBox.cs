namespace Bridelio.Controls
{
    /// <summary>
    /// User control for SSN and TIN text field which conform to the 
    /// following patterns.  The user can negotiate the format between TIN and SSN.
    /// SSN: 555-55-1234 or 555551234
    /// TIN: 55-5551234 or 555551234
    /// </summary>
    public class SSNTextBox : ValidatingTextBox
    {
        public SSNTextBox()
        {
            //full pattern
            PatternFull = @"^\d\d\d-\d\d-\d\d\d\d$|^\d\d-\d\d\d\d\d\d\d$|^\d{9}$";
            // Each of the three groups accepts prefixes of one format, so input stays open until a
            // dash decides. "555" fits SSN and plain digits, "55-" only TIN, and "555-" only SSN.
            PatternPartial = @"(^(?>^\d{3}-\d\d-\d{4}$|^(?>^\d{3}-\d\d-\d{3}$|^(?>^\d{3}-\d\d-\d{2}$|^(?>^\d{3}-\d\d-\d$|^(?>^\d{3}-\d\d-$|^(?>^\d{3}-\d\d$|^(?>^\d{3}-\d$|^(?>^\d{3}-$|^(?>^\d{3}$|^(?>^\d{2}$|^(?>^\d{1}$|(^\d{0}$|^&))))))))))))$)|(^(?>^\d{2}-\d{7}$|^(?>^\d{2}-\d{6}$|^(?>^\d{2}-\d{5}$|^(?>^\d{2}-\d{4}$|^(?>^\d{2}-\d{3}$|^(?>^\d{2}-\d{2}|^(?>^\d{2}-\d{1}|^(?>^\d{2}-$|^(?>^\d{2}$|^(?>^\d{1}$|(^\d{0}$|^&)))))))))))$)|(^(?>^\d{9}$|^(?>^\d{8}$|^(?>^\d{7}$|^(?>^\d{6}$|^(?>^\d{5}$|^(?>^\d{4}$|^(?>^\d{3}$|^(?>^\d{2}$|^(?>^\d{2}$|^(?>^\d{1}$|(^\d{0}$|^&)))))))))))$)";
        }
    }
}
