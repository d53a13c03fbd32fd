namespace PES2010Lib
{
    public class Rosters10
    {
    }
}
