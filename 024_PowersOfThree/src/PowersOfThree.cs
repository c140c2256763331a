using System;

namespace PowersOfThree
{
    // The application's entry point.

    // The application displays the lowest power of 3 that is larger than 100.

    [Microsoft.VisualBasic.CompilerServices.StandardModule]
    internal static class PowersOfThree
    {
        [STAThread]
        public static void Main()
        {
            // Starts at 3, not 1, so the printed sequence is 3, 9, 27, 81 and 3^0 is never shown.
            int i = 3;
            while (i <= 100)
            {
                Console.Write(i + "  ");
                // Loop stops once i reaches 243; checked multiply would throw on int overflow.
                i = checked(i * 3);
            }

            Console.WriteLine();
            Console.WriteLine("First power of 3 larger than 100 is " + i);
        }
    }
}
