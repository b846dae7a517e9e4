using System;

namespace PmicViLibBase.ViLib
{
    public class ViFpga
    {
        public static Int32[] SpmiSendReadCmdExtLong(Int64 lngA, Int32 intB, Int32 intC)
        {
            // Debug.Write adds no newline, so output from successive calls runs together on one
            // line.
            System.Diagnostics.Debug.Write(lngA.ToString("X") + ", " + intB.ToString("X") + ", " + intC.ToString("X"));
            // Always eight words, 0 through 7, whatever address or count is passed.
            return new int[] {0,1,2,3,4,5,6,7};
        }

        public static void SpmiSendWriteCmdExtLong(Int64 lngA, Int32 intB, string strData)
        {
            System.Diagnostics.Debug.Write(lngA.ToString("X") + ", " + intB.ToString("X") + ", " + strData);
        }

        public static void I2CExtCtrlWriteByte(Int32 iSlaveAddr, Int32 iRegAddr, Int32 iRegData, Int32 eBusSel, bool bIs16BitRegAddr = false)
        {
            System.Diagnostics.Debug.Write(iSlaveAddr.ToString("X") + ", " + iRegAddr.ToString("X") + ", " + iRegData.ToString("X"));
        }

        /// <summary>
        /// Returns 0 for every slave, register and bus, and logs nothing.
        /// </summary>
        public static Int32 I2CExtCtrlReadByte(Int32 iSlaveAddr, Int32 iRegAddr, Int32 eBusSel, bool bIs16BitRegAddr = false)
        {
            return 0;
        }

        public static void I2CExtCtrlWriteArray(Int32 iSlaveAddr, Int32 iRegAddr, Int32[] iRegDataArray, Int32 eBusSel, bool bIs16BitRegAddr = false)
        {
            // Only the array length is logged, not its contents; a null array throws here.
            System.Diagnostics.Debug.Write(iSlaveAddr.ToString("X") + ", " + iRegAddr.ToString("X") + ", " + iRegDataArray.Length.ToString());
        }

        public static Int32[] I2CExtCtrlReadArray(Int32 iSlaveAddr, Int32 iRegAddrStart, Int32 iLength, Int32 eBusSel, bool bIs16BitRegAddr = false)
        {
            // Element i holds i, so iLength 3 gives {0,1,2}; zero gives an empty array and a
            // negative length throws.
            Int32[] iArray = new Int32[iLength];
            for ( Int32 iCount = 0; iCount <= iArray.Length-1; iCount++) 
            {
                iArray[iCount] = iCount;
            }
            return iArray;
        }

        public enum eAhbSize : uint
        {
            byteWidth = 0,
            shortWidth = 1,
            wordWidth = 2,
        }

        public enum eI2CExtBus : int
        {
            REPLACE0 = 0,
            REPLACE1 = 1,
        }

        public enum eSeqRuntimeError : int
        {
            test = 0,
        }

        public enum eSeqWaitTrig : int
        {
            Manual = 0,
        }
    }
}
