using ProjectLibraries.Interfaces.Common;
using ProjectLibraries.Generic.Common.BootSequence;
using PmicViLibBase.ViLib;

namespace ProjectLibraries.Generic.Common
{
    public class RegisterAccess
    {
        public void WriteRegister(int intFullAddress, int intValue)
        {
        }

        /// <summary>
        /// Every address reads back as 0, and written values are never stored.
        /// </summary>
        public int ReadRegister(int intFullAddress)
        {
            return 0;
        }
    }
}
