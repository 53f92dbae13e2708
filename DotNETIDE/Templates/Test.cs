/*
 * Writes a German prompt to the console and reads one input line.
 */
using System;
using System.Windows.Forms;

class Test
{
    public Test() {}

    [STAThread]

    public static void Main()
    {
        Console.WriteLine("Hallo, bitte die Eingabetaste drücken!");
        String eingabe=Console.ReadLine();
    }
}
