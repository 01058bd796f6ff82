/*
 * Turns a chosen numeric kind into the full and partial pattern pair the ValidatingTextBox base
 * checks text against, and reads or writes the text as a double. The NumberType setter stores the
 * kind, runs ConfigurePatterns to swap both patterns, then revalidates the current text under
 * them. The Value getter parses text only once it matches the full pattern. The Value setter
 * formats a double without exponent notation, checks it against the full pattern, then assigns
 * Text, which runs the base partial check.
 */
using System;
using System.ComponentModel;
using System.Globalization;

namespace Bridelio.Controls
{
    /// <summary>
    /// A textbox class which automatically defines and can use partial and full (valid) numerical patterns accepted by the
    /// <see cref="System.Convert.ToDouble(String)" />.
    /// </summary>
    [DefaultProperty("NumberType")]
    public class NumericalTextBox : ValidatingTextBox
    {
        /// <summary>
        /// Numerical types acceptable
        /// </summary>
        public enum NumericalTypes { FloatingPoint, FloatingPointNonNegative, Integer, IntegerNonNegative, Natural, PositiveInteger, Character };
        /// <summary>
        /// FloatingPoint is the initial kind, matching the DefaultValue on NumberType.
        /// </summary>
        NumericalTypes _numberType = NumericalTypes.FloatingPoint;

        #region Helpers
        protected string _patternIntegerFull = @"^[\-]?[0-9]+$";
        protected string _patternIntegerPartial = @"^[\-]?[0-9]*$";

        /// <summary>
        /// One optional leading whitespace character is allowed before the digits.
        /// </summary>
        protected string _patternIntegerNonNegFull = @"^[\s]?[0-9]+$";
        protected string _patternIntegerNonNegPartial = @"^[\s]?[0-9]*$";

        /// <summary>
        /// Partial equals full here, so empty text does not pass even the partial check.
        /// </summary>
        protected string _patternNaturalFull = @"^[1-9]+[0-9]*$";
        protected string _patternNaturalPartial = @"^[1-9]+[0-9]*$";

        /// <summary>
        /// Full accepts "5", "-.5" and "0.5"; "5." or "-" pass only the partial pattern.
        /// </summary>
        protected string _patternFloatingPointFull = @"^[\-]?[0-9]*\.?[0-9]+$";
        protected string _patternFloatingPointPartial = @"^[\-]?[0-9]*[\.]?[0-9]*$";

        protected string _patternFloatingPointPosFull = @"^[0-9]*\.?[0-9]+$";
        protected string _patternFloatingPointPosPartial = @"^[0-9]*[\.]?[0-9]*$";

        /// <summary>
        /// The partial form allows empty text; full needs a nonzero leading digit, so "0" and "07"
        /// fail.
        /// </summary>
        protected string _patternPositiveIntegerFull = @"^[1-9][0-9]*$";
        protected string _patternPositiveIntegerPartial = @"^([1-9][0-9]*)?$";

        /// <summary>
        /// Accepts any run of non-whitespace characters rather than numbers.
        /// </summary>
        protected string _patternCharacterFull = @"^\S+$";
        protected string _patternCharacterPartial = @"^\S*$";
        #endregion
        /// <summary>
        /// Construct the object
        /// </summary>
        public NumericalTextBox()
        {
            // Overwrites the patterns set by the base constructor with the FloatingPoint pair.
            ConfigurePatterns();
        }
        /// <summary>
        /// Config the patters based on the number type
        /// </summary>
        protected virtual void ConfigurePatterns()
        {
            switch (_numberType)
            {
                case NumericalTypes.FloatingPoint:
                    PatternPartial = _patternFloatingPointPartial;
                    PatternFull = _patternFloatingPointFull;
                    break;
                case NumericalTypes.FloatingPointNonNegative:
                    PatternPartial = _patternFloatingPointPosPartial;
                    PatternFull = _patternFloatingPointPosFull;
                    break;
                case NumericalTypes.Integer:
                    PatternPartial = _patternIntegerPartial;
                    PatternFull = _patternIntegerFull;
                    break;
                case NumericalTypes.Natural:
                    PatternPartial = _patternNaturalPartial;
                    PatternFull = _patternNaturalFull;
                    break;
                case NumericalTypes.IntegerNonNegative:
                    PatternPartial = _patternIntegerNonNegPartial;
                    PatternFull = _patternIntegerNonNegFull;
                    break;
                case NumericalTypes.PositiveInteger:
                    PatternPartial = _patternPositiveIntegerPartial;
                    PatternFull = _patternPositiveIntegerFull;
                    break;
                case NumericalTypes.Character:
                    PatternPartial = _patternCharacterPartial;
                    PatternFull = _patternCharacterFull;
                    break;
                default:
                    // Reached only when NumberType holds an integer cast that is not a named
                    // member.
                    throw new ArgumentException("Unsupported numerical type: " + _numberType, "NumberType");
            }
        }
        /// <summary>
        /// Property to get/set the numerical type.
        /// </summary>
        [Category("Behavior")]
        [Description("The type of numbers that are considered valid input.")]
        [DefaultValue( NumericalTypes.FloatingPoint )]
        public NumericalTypes NumberType
        {
            get { return _numberType; }
            set 
            {
                // The kind is stored before ConfigurePatterns reads it, and patterns change before
                // RevalidateText checks the text.
                _numberType = value;
                ConfigurePatterns();
                RevalidateText();
            }
        }

        /// <summary>
        /// Get/Set the current value of the textbox as a double.
        /// </summary>
        [Category("Appearance")]
        [Description("The numerical value of the current text.")]
        public virtual double Value
        {
            get
            {
                // Only text matching the full pattern is parsed; partial input such as "-" throws
                // here.
                if (!IsValid)
                {
                    string msg = "The Value property is not accessible when the contents are invalid.";
                    throw new InvalidOperationException(msg);
                }
                // Invariant culture means '.' is the decimal separator whatever the user's locale
                // is.
                double val = Convert.ToDouble(Text, CultureInfo.InvariantCulture);
                return val;
            }
            set
            {
                // "R" can produce exponent text, e.g. 1e-7 gives "1E-07" and 1e20 gives "1E+20",
                // which no pattern accepts; the custom format rewrites them as "0.0000001" and
                // "100000000000000000000", and 340 places cover the smallest double near 4.9e-324.
                string s = value.ToString("R", CultureInfo.InvariantCulture);
                if (s.Contains("E"))
                    s = value.ToString("0." + new string('#', 340), CultureInfo.InvariantCulture);
                // Rejects values the kind forbids, e.g. 2.5 under Integer or -1 under
                // FloatingPointNonNegative.
                if (!ValidateString(s, true))
                {
                    string msg = "The value specified is invalid based on the current number type.";
                    throw new ArgumentException(msg, "Value");
                }
                Text = s;
            }
        }
    }
}
