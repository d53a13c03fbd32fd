/*
 * An empty public class that declares no fields, properties or methods.
 */
namespace PES2010Lib
{
    public class League10
    {
    }
}
