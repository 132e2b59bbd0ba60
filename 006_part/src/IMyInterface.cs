/// <summary>
/// Declares one integer and one floating-point operation that implementing classes must supply.
/// </summary>
interface IMyInterface
{
    int MyFuncA(int a);
    double MyFuncB(double d);
}
