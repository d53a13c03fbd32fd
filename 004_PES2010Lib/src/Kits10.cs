namespace PES2010Lib
{
    public class Kits10
    {
    }
}
