/*
 * Restricts text to two digits, slash, two digits, slash, four digits, accepting each leading
 * prefix of that while typing.
 */
namespace Bridelio.Controls
{
    public class Date : ValidatingTextBox
    {
        public Date()
        {
            PatternFull = @"^\d\d/\d\d/\d\d\d\d$";
            PatternPartial = @"^(?>^\d{2}/\d\d/\d{4}$|^(?>^\d{2}/\d\d/\d{3}$|^(?>^\d{2}/\d\d/\d{2}$|^(?>^\d{2}/\d\d/\d$|^(?>^\d{2}/\d\d/$|^(?>^\d{2}/\d\d$|^(?>^\d{2}/\d$|^(?>^\d{2}/$|^(?>^\d{2}$|^(?>^\d{1}$|(^\d{0}$|^&)))))))))))$";
        }
    }
}
