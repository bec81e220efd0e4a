// Stand-in for mgfip.exe, the companion program that the 003 extension starts. It reads the
// hand-off file named by its argument (first line "X;Y", then one folder per line) and prints
// the pointer position and each folder.
using System;
using System.IO;

namespace mgfip
{
    internal static class Program
    {
        private static int Main(string[] args)
        {
            if (args.Length != 1)
            {
                Console.Error.WriteLine("usage: mgfip.exe <hand-off file>");
                return 2;
            }
            string[] lines = File.ReadAllLines(args[0]);
            Console.WriteLine("pointer: " + lines[0]);
            for (int i = 1; i < lines.Length; i++)
                Console.WriteLine("folder: " + lines[i]);
            return 0;
        }
    }
}
