/*
 * Declares Condition, an empty class with no members or behaviour.
 */
using ProjectLibraries.Interfaces.Common;
using ProjectLibraries.Generic.Common.BootSequence;
using PmicViLibBase.ViLib;

namespace ProjectLibraries.Generic.Common.BootSequence
{
    public class Condition
    {
    }
}
