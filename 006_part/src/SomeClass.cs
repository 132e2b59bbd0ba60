/*
 * Implements both interface operations by doubling their argument, and Main prints the doubled
 * values of 123 and 3.14.
 */
using System;

class SomeClass : IMyInterface
{
    public int MyFuncA(int a) => a * 2;
    public double MyFuncB(double b) => b * 2.0;

    static void Main(string[] args)
    {
        SomeClass obj = new SomeClass();
        int resultA = obj.MyFuncA(123);
        double resultB = obj.MyFuncB(3.14);

        Console.WriteLine(resultA.ToString());
        Console.WriteLine(resultB.ToString());
        // Holds the program open until a line of input is read.
        Console.ReadLine();
    }
}
