/*
 * Captures console output while running mdlMain.Main and checks that it prints exactly one line
 * saying both objects are free.
 */
using System;
using System.IO;
using Xunit;

namespace Finalize.Tests
{
    public class FinalizeTests
    {
        [Fact]
        public void MainMeldetBeideObjekteAlsFrei()
        {
            var aus = new StringWriter();
            Console.SetOut(aus);

            mdlMain.Main();

            // The comparison is exact, so any other output or a missing trailing newline fails the
            // test.
            Assert.Equal("Beide Objekte sind nun nicht mehr in Verwendung!" + Environment.NewLine, aus.ToString());
        }
    }
}
