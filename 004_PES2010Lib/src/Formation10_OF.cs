namespace PES2010Lib
{
    public class Formation10_OF
    {
    }
}
