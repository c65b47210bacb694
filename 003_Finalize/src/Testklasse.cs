/*
 * Holds a name string, set once by the constructor and never read.
 */
namespace Finalize
{
    internal class Testklasse 
    {
        private string myName;
        public Testklasse(string Name)
        {
            myName = Name;
        }
    }
}
