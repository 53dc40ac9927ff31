// Stand-in for the Microsoft Access view and data-mode enums (Microsoft.Office.Interop.Access.AcView, AcOpenDataMode).
namespace Microsoft.Office.Interop.Access
{
    public enum AcView
    {
        acViewNormal = 0
    }

    public enum AcOpenDataMode
    {
        acEdit = 1
    }
}
