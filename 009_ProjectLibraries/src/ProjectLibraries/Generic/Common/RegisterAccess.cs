using ProjectLibraries.Interfaces.Common;
using ProjectLibraries.Generic.Common.BootSequence;
using PmicViLibBase.ViLib;

namespace ProjectLibraries.Generic.Common
{
    /// <summary>
    /// Register access through the TF 4.0 board's SPMI calls. intFullAddress is SID &lt;&lt; 16 |
    /// PID &lt;&lt; 8 | register, as the TF wrappers build it: the board gets the SID/PID part with
    /// a zero low byte and the register apart.
    /// </summary>
    public class RegisterAccess : IRegisterAccess
    {
        public void WriteRegister(int intFullAddress, int intValue)
        {
            ViFpga.SpmiSendWriteCmdExtLong(intFullAddress & ~0xFF, intFullAddress & 0xFF, intValue.ToString("X"));
        }

        public int ReadRegister(int intFullAddress)
        {
            return ViFpga.SpmiSendReadCmdExtLong(intFullAddress & ~0xFF, intFullAddress & 0xFF, 1)[0];
        }
    }
}
