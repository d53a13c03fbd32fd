namespace PES2010Lib
{
    public class Balls10
    {
    }
}
