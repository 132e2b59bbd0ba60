/*
 * Reads integers from standard input, one per line, until a blank line or end of input, then
 * prints them in order.
 */
using System;
using System.Collections;

class NumberListPrinter
{
    static void Main(string[] args)
    {
        ArrayList l = new ArrayList();
        string line;
        while (true)
        {
            line = Console.ReadLine();
            if (string.IsNullOrEmpty(line))
                break;
            // Throws on non-numeric or out-of-range text, ending the program before anything is
            // printed.
            int v = int.Parse(line);
            l.Add(v);
        }
        foreach (object o in l)
        {
            int t = (int)o;
            Console.WriteLine(t);
        }
        Console.ReadLine();
    }
}
