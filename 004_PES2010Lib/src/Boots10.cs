namespace PES2010Lib
{
    public class Boots10
    {
    }
}
