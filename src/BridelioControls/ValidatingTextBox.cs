using System;
using System.Windows.Forms;
using System.Text.RegularExpressions;
using System.Runtime.CompilerServices;
using System.ComponentModel;

namespace Bridelio.Controls
{
    /// <summary>
    /// A base class for other validating text boxes.
    /// </summary>
    [DefaultEvent("ValueChanged")]
    [DefaultProperty("Text")]
    public abstract class ValidatingTextBox : TextBox
    {
        //must be mofified with thread sync@ lock as well.
        private CancelEventHandler _validationFailed;
        private EventHandler _valueChanged;

        [Description("Fires when the Text property is set to a value which is not valid against the current partial regular expression pattern.")]
        [Category("Behavior")]
        public event CancelEventHandler ValidationFailed
        {
            // Synchronized on an instance accessor locks on this, the same monitor the lock (this)
            // blocks use, so subscribing never interleaves with firing an event.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                _validationFailed += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                _validationFailed -= value;
            }
        }

        [Description("Fires when the text changes to a valid value against the current partial regular expression pattern.")]
        [Category("Behavior")]
        public event EventHandler ValueChanged
        {
            // Same monitor as the other accessors, so a subscription made during Fire_ValueChanged
            // waits until that call returns.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                _valueChanged += value;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                _valueChanged -= value;
            }
        }

        #region Private Data
        //Partial regular expression used for determining partial validity of text
        private Regex _regexPartial = null;

        //Full regular expression used for determining complete validity of text
        private Regex _regexFull = null;

        //Previously displayed string
        private string _previousText = String.Empty;

        //Partial pattern used to initialize _regexPartial
        private string _partialPattern = String.Empty;

        //Full pattern used to initialize _regexFull
        private string _fullPattern = String.Empty;

        //Supress internally fired TextChanged events
        private bool _supressTextEvent = false;
        #endregion
        /// <summary>
        /// Construct a ValidatingTextBox
        /// </summary>
        public ValidatingTextBox()
        {
            //Init partial pattern to anything non whitespace any number of times
            PatternPartial = @"^\S+";
            // Both regexes are built before TextChanged is hooked, so the validity checks never
            // see a null regex. Derived constructors then replace these patterns.
            PatternFull = @"^\S+";
            TextChanged += new EventHandler(ValidatingTextBox_TextChanged);
        }
        #region Utilities
        /// <summary>
        /// Get/Set the full pattern used by the text validation object.
        /// To setup, must be a valid formatter for the <see cref="System.Text.RegularExpressions.Regex"/> constructor.
        /// </summary>
        protected virtual string PatternFull
        {
            get
            {
                lock (this) { return _fullPattern; }
            }
            set
            {
                lock (this)
                {
                    // A null or empty pattern is refused before any field changes, so the previous
                    // pattern and its regex stay paired.
                    if ((value == null) || (value.Length == 0))
                        throw new ArgumentException("Pattern cannot be a zero length string.", "PatternFull");

                    _fullPattern = value;
                    // RegexOptions.Compiled makes each assignment costly in exchange for faster
                    // matching on every keystroke.
                    _regexFull = new Regex(_fullPattern, RegexOptions.Compiled);
                }
            }
        }

        /// <summary>
        /// Get/Set the partial pattern used by the text validation object..
        /// To setup, must be a valid formatter for the <see cref="System.Text.RegularExpressions.Regex"/> constructor.
        /// </summary>
        protected virtual string PatternPartial
        {
            get
            {
                lock (this) { return _partialPattern; }
            }
            set
            {
                lock (this)
                {
                    if ((value == null) || (value.Length == 0))
                        throw new ArgumentException("Pattern cannot be a zero length string.", "PatternPartial");

                    _partialPattern = value;
                    _regexPartial = new Regex(_partialPattern, RegexOptions.Compiled);
                }
            }
        }

        /// <summary>
        /// Determine if the current contents of the text box are acceptable based on the full patten.
        /// </summary>
        [Description("Indicates whether the current text is valid when consider the final input.")]
        [Category("Behavior")]
        public virtual bool IsValid
        {
            // The regex is read under the same lock as the pattern setters.
            get { lock (this) return _regexFull.IsMatch(Text); }
        }

        /// <summary>
        /// Determine if the current contents of the text box are acceptable based on the partial pattern.
        /// </summary>
        [Description("Indicates whether the current text is valid when consider the partial, incomplete input.")]
        [Category("Behavior")]
        public virtual bool IsValidPartial
        {
            get { lock (this) return _regexPartial.IsMatch(Text); }
        }

        /// <summary>
        /// This can be overridden to perform validation against a string which has not yet been set to the feild.
        /// The default is to use the partial pattern, but it can be overridden by using the useFinal parameter.
        /// </summary>
        /// <param name="text">Test against this string</param>
        /// <param name="useFinal">True to use the final patter</param>
        /// <returns></returns>
        public virtual bool ValidateString(string text, bool useFinal)
        {
            lock (this)
            {
                Regex r = useFinal ? _regexFull : _regexPartial;
                return r.IsMatch(text);
            }
        }

        //This is the meat and potatoes of this entire control, do it wrong and it won't work.
        void ValidatingTextBox_TextChanged(object sender, EventArgs e)
        {
            // The lock is reentrant on one thread, so the Fire_ calls and SetTextWithoutEvents
            // below can take it again. Subscriber handlers run while it is held.
            lock (this)
            {
                //are we internally updating text?
                if (_supressTextEvent)
                    return;

                //copy for restore operation later
                string prevCopy = _previousText;

                //whats the new text?
                _previousText = this.Text;

                //if its valid, leave it be
                if (IsValidPartial)
                {
                    //Just in case it is a Full pattern, also.
                    Fire_ValueChanged();
                    // Nothing reverts here, so _previousText keeps the new text as the restore
                    // target for the next rejected edit.
                    return;
                }

                //update to invalid based on cancel event
                if (this.Fire_ValidationFailed())
                {
                    //if we are notified that the reversion should occur
                    //update to the previous text which must be valid
                    int pos = SelectionStart;
                    // Restore the record before setting Text, so the suppressed assignment and the
                    // record agree.
                    _previousText = prevCopy;
                    // Without suppression this assignment would raise TextChanged and run this
                    // handler again.
                    SetTextWithoutEvents(prevCopy);

                    //attempt to move the cursor back to the right
                    //place, or at least position with in the string
                    int newPos = Math.Max(0, Math.Min(pos - 1, prevCopy.Length));
                    // The caret sat after the rejected character, and one step back puts it where
                    // that character was. For example, "12/" plus a typed "x" leaves the caret at
                    // 4, so it returns to 3, clamped to 0..3.
                    this.Select(newPos, 0);
                }
            }
        }

        /// <summary>
        /// Sets the text without running the validation on the change.
        /// </summary>
        /// <param name="text">The text to set.</param>
        protected void SetTextWithoutEvents(string text)
        {
            lock (this)
            {
                // Save the caller's flag so a nested call does not clear suppression that an outer
                // call still needs.
                bool isres = _supressTextEvent;
                _supressTextEvent = true;
                // TextBox raises TextChanged synchronously inside this assignment, while the flag
                // is still set.
                Text = text;
                if (!isres)
                    _supressTextEvent = false;
            }
        }

        /// <summary>
        /// Fires a new validation event, useful if the patterns change.
        /// </summary>
        public void RevalidateText()
        {
            // Text is unchanged, so the events fire against the current patterns, and any revert
            // goes to the text the handler last recorded.
            ValidatingTextBox_TextChanged(this, EventArgs.Empty);
        }

        //FIRE VALIDATION EVENT
        private bool Fire_ValidationFailed()
        {
            lock (this)
            {
                // With no subscribers, an invalid edit is always reverted.
                if (_validationFailed == null)
                    return true;
                // Cancel starts true, meaning revert. A handler sets it false to keep the invalid
                // text, which then becomes the restore target.
                CancelEventArgs e = new CancelEventArgs(true);
                _validationFailed(this, e);
                return e.Cancel;
            }
        }

        private void Fire_ValueChanged()
        {
            lock (this)
            {
                if (_valueChanged == null)
                    return;
                _valueChanged(this, EventArgs.Empty);
            }
        }
        #endregion
    }
}
