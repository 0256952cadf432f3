namespace FilterTextBox
{

    #region [FilterMode (Enum)]
    /// <summary>
    /// None is zero, so a default FilterMode means no filtering.
    /// </summary>
    public enum FilterMode
    {
        None,
        NumericBinary,
        NumericDecimal,
        NumericHexadecimal,
        LettersOnly,
        CustomFilter
    }
    #endregion

}
