/*
 * Reads integers line by line until a blank line or end of input, then prints them in input order.
 */
using System;
using System.Collections;
class IntegerQueuePrinter
{
    static void Main(string[] args)
    {
        Queue queue = new Queue();
        string line;
        while (true)
        {
            line = Console.ReadLine();
            if (string.IsNullOrEmpty(line)) break;
            // Non-integer text throws here, ending the program.
            int x = int.Parse(line);
            queue.Enqueue(x);
        }
        while (queue.Count > 0) Console.WriteLine((int)queue.Dequeue());
        Console.ReadLine();
    }
}
