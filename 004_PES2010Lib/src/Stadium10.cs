namespace PES2010Lib
{
    public class Stadium10
    {
    }
}
