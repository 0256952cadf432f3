namespace FilterTextBox
{
    using System;
    using System.Windows.Forms;

    /// <summary>
    /// A TextBox that refuses every typed character its <see cref="FilterMode"/> does not allow.
    /// Control keys such as Backspace always pass; a space only where <see cref="SpaceAllowed"/>.
    /// </summary>
    public class FilterTextBox : TextBox
    {
        public FilterMode FilterMode { get; set; }

        /// <summary> The characters allowed in <see cref="FilterTextBox.FilterMode.CustomFilter"/> mode. </summary>
        public string CustomFilter { get; set; }

        public bool SpaceAllowed { get; set; }

        /// <summary> Beeps with <see cref="BeepFrequency"/> (Hz) for <see cref="BeepDuration"/> (ms) on a refused key. </summary>
        public bool BeepOnError { get; set; }

        public int BeepFrequency { get; set; }

        public int BeepDuration { get; set; }

        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            if (!IsAllowed(e.KeyChar))
            {
                e.Handled = true;
                if (BeepOnError)
                    Console.Beep(BeepFrequency, BeepDuration);
            }
            base.OnKeyPress(e);
        }

        private bool IsAllowed(char c)
        {
            if (FilterMode == FilterMode.None || char.IsControl(c))
                return true;
            if (c == ' ')
                return SpaceAllowed;

            switch (FilterMode)
            {
                case FilterMode.NumericBinary:
                    return c == '0' || c == '1';
                case FilterMode.NumericDecimal:
                    return c >= '0' && c <= '9';
                case FilterMode.NumericHexadecimal:
                    return Uri.IsHexDigit(c);
                case FilterMode.LettersOnly:
                    return char.IsLetter(c);
                default:
                    return CustomFilter != null && CustomFilter.IndexOf(c) >= 0;
            }
        }
    }
}
