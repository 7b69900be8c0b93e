// Stand-in for the outside UnitConversion library: modMain, which the program imports but whose members it never uses.
namespace UnitConversion
{
    public static class modMain
    {
    }
}
