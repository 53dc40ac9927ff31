namespace RestaurarCopias
{
    public partial class Form1
    {
    }
}
