using System.Text.RegularExpressions;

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

        private string _mask = string.Empty;

        /// <summary>
        /// Sets the patterns from a mask in which # is a digit and any other character stands for
        /// itself: the whole mask is the full pattern, and any prefix of it (empty included) the
        /// partial one.
        /// </summary>
        public string Mask
        {
            get { return _mask; }
            set
            {
                _mask = value;
                string full = string.Empty;
                string prefixes = string.Empty;
                for (int i = value.Length - 1; i >= 0; i--)
                {
                    string c = value[i] == '#' ? @"\d" : Regex.Escape(value[i].ToString());
                    full = c + full;
                    prefixes = prefixes.Length == 0 ? c : c + "(?:" + prefixes + ")?";
                }
                PatternFull = "^" + full + "$";
                PatternPartial = "^(?:" + prefixes + ")?$";
            }
        }
    }
}
