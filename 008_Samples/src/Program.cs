/*
 * Writes a fixed greeting line to the console whenever the static SayHello is called.
 */
using System.Runtime.CompilerServices;

namespace Samples
{
    public class HelloWorld
    {
        public static void SayHello()
        {
            System.Console.WriteLine("Hello world!");
        }
    }
}
