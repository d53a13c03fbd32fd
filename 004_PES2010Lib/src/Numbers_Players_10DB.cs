namespace PES2010Lib
{
    public class Numbers_Players_10DB
    {
    }
}
