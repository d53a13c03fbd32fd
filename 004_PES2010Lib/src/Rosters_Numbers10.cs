namespace PES2010Lib
{
    public class Rosters_Numbers10
    {
    }
}
