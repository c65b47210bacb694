/*
 * Creates two Testklasse objects, drops both references, forces a garbage collection and pauses
 * one second before printing a message.
 */
using System;
using System.Threading;

namespace Finalize
{
    internal static class mdlMain
    {
        [STAThread]
        public static void Main()
        {
            var Test1 = new Testklasse("Erste Testklasse");
            var Test2 = new Testklasse("Zweite Testklasse");
            Test1 = null;
            Test2 = null;
            // This call follows the null assignments so that both objects are already unreachable
            // when collection runs.
            GC.Collect();
            Thread.Sleep(1000);
            Console.WriteLine("Beide Objekte sind nun nicht mehr in Verwendung!");
        }
    }
}
