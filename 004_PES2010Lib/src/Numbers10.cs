namespace PES2010Lib
{
    public class Numbers10
    {
    }
}
