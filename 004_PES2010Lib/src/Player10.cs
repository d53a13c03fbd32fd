namespace PES2010Lib
{
    public class Player10
    {
    }
}
