// STAND-IN for DevExpress.Utils (DevExpress WinForms): the enums the designers of Cuantificadores2012 set.
namespace DevExpress.Utils
{
    public enum DefaultBoolean { True, False, Default }
    public enum FormatType { None, Numeric }
    public enum HorzAlignment { Default, Far }
}
