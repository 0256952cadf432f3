namespace FilterTextBox
{

    #region [FilterMode (Enum)]
    /// <summary>
    /// FilterMode - 
    /// Enumeration with the type of filter available.
    /// None is zero, so a default FilterMode means no filtering.
    /// </summary>
    public enum FilterMode
    {
		/// <summary> No filtering </summary>
        None,
		/// <summary> Allows only numbers to be typed in. </summary>
        NumericBinary,
		/// <summary> Allows only numbers to be typed in. </summary>
        NumericDecimal,
		/// <summary> Allows only numbers to be typed in. </summary>
        NumericHexadecimal,
		/// <summary> Allows only letters to be typed in. </summary>
        LettersOnly,
		/// <summary> Allows a custom filter. </summary>
        CustomFilter
    }
    #endregion

}
