/*
 * Reads integers, one per line, until a blank line or end of input, then prints them last-first.
 */
using System;
using System.Collections;

class ReversePrinter {
  static void Main(string[] args) {
    Stack stack = new Stack();

    while (true) {
      string s = Console.ReadLine();
      if (string.IsNullOrEmpty(s)) break;
      // A non-numeric line makes int.Parse throw.
      int n = int.Parse(s);
      stack.Push(n);
    }

    while (stack.Count > 0) {
      int n = (int)stack.Pop();
      Console.WriteLine(n);
    }
    Console.ReadLine();
  }
}
