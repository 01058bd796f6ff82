/*
 * Checks that four kinds of validating box keep text extended by a fitting character and keep the
 * earlier text when a breaking one is appended. Box builds a box from a kind name, and Type sets
 * the text twice before reading it back.
 */
using Bridelio.Controls;
using Xunit;

namespace BridelioControls.Tests
{
    public class ValidatingBoxTests
    {
        static ValidatingTextBox Box(string kind)
        {
            switch (kind)
            {
                case "SSN": return new SSNTextBox();
                case "Date": return new Date();
                case "PositiveInteger": return new NumericalTextBox { NumberType = NumericalTextBox.NumericalTypes.PositiveInteger };
                // Any name not matched above, such as "Character", gets a Character-typed box.
                default: return new NumericalTextBox { NumberType = NumericalTextBox.NumericalTypes.Character };
            }
        }

        /// <summary>
        /// Types one key after the start text and returns what the box keeps.
        /// </summary>
        static string Type(ValidatingTextBox box, string start, string key)
        {
            // Setting the start text first means a refused key is expected to leave exactly this
            // text.
            box.Text = start;
            box.Text = start + key;
            return box.Text;
        }

        [Theory]
        [InlineData("SSN", "123", "-", "x")]
        [InlineData("Date", "12/", "3", "/")]
        [InlineData("PositiveInteger", "", "4", "0")]
        [InlineData("Character", "B", "C", " ")]
        public void BoxKeepsAFittingKeystrokeAndRefusesABreakingOne(string kind, string start, string good, string bad)
        {
            ValidatingTextBox box = Box(kind);
            Assert.Equal(start + good, Type(box, start, good));
            // For "Date", "12/" plus "/" must come back as "12/".
            Assert.Equal(start, Type(box, start, bad));
        }
    }
}
