namespace PES2010Lib
{
    public class Teams_Manager10
    {
    }
}
