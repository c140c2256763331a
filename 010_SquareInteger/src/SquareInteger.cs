/*
 * Prints a tab-separated table of 1 through 10 and their squares to the console.
 */
using System;

namespace SquareInteger
{
	static class SquareInteger
	{

		[STAThread]
		public static void Main()
		{
			Console.WriteLine("Number\tSquare");
			int x = 1;
			do {
				Console.WriteLine(x + "\t" + Square(x));
				x = checked(x + 1);
			} while (x <= 10);
		}
		public static int Square(int y)
		{
			// Squares through double Pow and rounding; checked throws OverflowException past int
			// range, e.g. for 46341.
			return checked((int)Math.Round(Math.Pow(y, 2.0)));
		}
	}
}
