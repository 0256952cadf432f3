namespace FilterTextBox
{
	using System.Windows.Forms;

    /// <summary>
    /// FilterMode - 
    /// Enumeration with the type of filter available.
    /// </summary>
    public enum FilterMode
    {
		/// <summary> No filtering </summary>
		None = 0,
		/// <summary> Allows only numbers to be typed in. </summary>
        NumericBinary = 1,
		/// <summary> Allows only numbers to be typed in. </summary>
		NumericDecimal = 2,
		/// <summary> Allows only numbers to be typed in. </summary>
		NumericHexadecimal = 3,
		/// <summary> Allows only letters to be typed in. </summary>
        LettersOnly = 4,
		/// <summary> Allows a custom filter. </summary>
		CustomFilter = 5
    }
}
