/*
 * Boxes an int and a double into an object array with a string, then casts each element back and
 * prints it.
 */
using System;

class BoxingDemo {
    static void Main(string[] args) {
        object[] objArray = new object[3];
        int i1 = 123;
        double d1 = 3.14;
        string s1 = "LORSAREX";
        //値型をobject型の配列要素に代入する
        objArray[0] = i1;
        objArray[1] = d1;
        objArray[2] = s1;
        //object型の配列から元の値を取り出す
        int i2 = (int)objArray[0];
        double d2 = (double)objArray[1];
        string s2 = (string)objArray[2];

        //取り出した値を画面に表示する
        Console.WriteLine(i2);
        Console.WriteLine(d2);
        Console.WriteLine(s2);
        Console.ReadLine();
    }
}
