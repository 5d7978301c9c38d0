namespace ZaldeLix
{
    /// <summary>
    /// Enumerations that the members of this library take as arguments. The application defines
    /// their values; no file here names one of them, so none is declared.
    /// </summary>
    public enum ZcAngleUnits
    {
    }

    public enum ZcArrangeStyle
    {
    }

    public enum ZcAttributeMode
    {
    }

    public enum ZcBooleanType
    {
    }

    public enum ZcColors
    {
    }

    public enum ZcCoordinateSystemTypes
    {
    }

    public enum ZcDistanceUnits
    {
    }
}
