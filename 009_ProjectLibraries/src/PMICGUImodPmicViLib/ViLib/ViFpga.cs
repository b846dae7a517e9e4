/*
 * Static SPMI and I2C calls that keep no state and touch no device: writes only log their
 * arguments in hex to the debug output, and reads return fixed or index-based values.
 */
using System;

namespace PMICGUImodPmicViLib.ViLib
{
    /// <summary>
    /// The calls of PmicViLibBase.ViLib.ViFpga, in another namespace and without the 16-bit
    /// register address option. Used by nothing: it only logs and returns fixed values.
    /// </summary>
    public class ViFpga
    {
        /// <summary>
        /// Returns the eight values 0 to 7 whatever intC asks for.
        /// </summary>
        public static Int32[] SpmiSendReadCmdExtLong(Int64 lngA, Int32 intB, Int32 intC)
        {
            // Debug.Write adds no newline, so successive calls run together, e.g. "1A00, 3C, 1".
            System.Diagnostics.Debug.Write(lngA.ToString("X") + ", " + intB.ToString("X") + ", " + intC.ToString("X"));
            return new int[] {0,1,2,3,4,5,6,7};
        }

        /// <summary>
        /// strData is logged as given, without being parsed.
        /// </summary>
        public static void SpmiSendWriteCmdExtLong(Int64 lngA, Int32 intB, string strData)
        {
            System.Diagnostics.Debug.Write(lngA.ToString("X") + ", " + intB.ToString("X") + ", " + strData);
        }

        public static void I2CExtCtrlWriteByte(Int32 iSlaveAddr, Int32 iRegAddr, Int32 iRegData, Int32 eBusSel)
        {
            // eBusSel is not logged.
            System.Diagnostics.Debug.Write(iSlaveAddr.ToString("X") + ", " + iRegAddr.ToString("X") + ", " + iRegData.ToString("X"));
        }

        public static Int32 I2CExtCtrlReadByte(Int32 iSlaveAddr, Int32 iRegAddr, Int32 eBusSel)
        {
            // Always 0, whatever the address.
            return 0;
        }

        public static void I2CExtCtrlWriteArray(Int32 iSlaveAddr, Int32 iRegAddr, Int32[] iRegDataArray, Int32 eBusSel)
        {
            System.Diagnostics.Debug.Write(iSlaveAddr.ToString("X") + ", " + iRegAddr.ToString("X") + ", " + iRegDataArray.Length.ToString());
        }

        public static Int32[] I2CExtCtrlReadArray(Int32 iSlaveAddr, Int32 iRegAddrStart, Int32 iLength, Int32 eBusSel)
        {
            // Returns iLength items, each its own index: 3 gives {0, 1, 2}, 0 an empty array.
            Int32[] iArray = new Int32[iLength];
            for ( Int32 iCount = 0; iCount <= iArray.Length-1; iCount++) 
            {
                iArray[iCount] = iCount;
            }
            return iArray;
        }
    }
}//namespace
