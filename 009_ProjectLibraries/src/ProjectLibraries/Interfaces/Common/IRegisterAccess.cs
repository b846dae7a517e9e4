using PMICGUImodPmicViLib.ViLib;

namespace ProjectLibraries.Interfaces.Common
{
    //====================================================================================
    /// <summary>
    /// This interface will be the only way for various project libraries that need to 
    /// read/write PMIC registers to access those registers. No code must never directly 
    /// transact on either of the I2C ports or the BBPRO.
    /// </summary>
    public interface IRegisterAccess
    {
        /// <summary>
        /// intFullAddress is a plain int; the interface fixes no range or encoding, so callers and
        /// implementers must agree on it.
        /// </summary>
        int ReadRegister(int intFullAddress);
        void WriteRegister(int intFullAddress, int intValue);
    }
}
