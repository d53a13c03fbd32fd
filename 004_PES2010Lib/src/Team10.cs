namespace PES2010Lib
{
    public class Team10
    {
    }
}
