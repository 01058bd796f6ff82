namespace Bridelio.Controls
{
    /// <summary>
    /// Textbox for 555-345-8823 style phone numbers.
    /// </summary>
    public class PhoneTextBox : ValidatingTextBox
    {
        public PhoneTextBox()
        {
            PatternFull = @"^\d\d\d-\d\d\d-\d\d\d\d$";
            // Accepts every prefix of ddd-ddd-dddd, from empty text to all twelve characters, so
            // typing builds it left to right.
            PatternPartial = @"^(?>^\d{3}-\d\d\d-\d{4}$|^(?>^\d{3}-\d\d\d-\d{3}$|^(?>^\d{3}-\d\d\d-\d{2}$|^(?>^\d{3}-\d\d\d-\d$|^(?>^\d{3}-\d\d\d-$|^(?>^\d{3}-\d\d\d$|^(?>^\d{3}-\d\d$|^(?>^\d{3}-\d$|^(?>^\d{3}-\d$|^(?>^\d{3}-$|^(?>^\d{3}$|(?>^\d{2}$|(?>^\d{1}$|(^\d{0}$|^&))))))))))))))$";
        }
    }
}
