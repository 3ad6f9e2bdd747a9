/*
 * Reflects over MMControl's CoClass attribute to print the coclass name and its class GUID beside
 * the interface GUID, then prints each ModeConstants and NotifyConstants value and two combined
 * drop-effect flags.
 */
namespace MCI.Example
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Prints what a caller of Interop.MCI gets: the coclass behind MMControl and its COM identity,
    /// and the constant values that the library's comments describe.
    /// </summary>
    public static class Program
    {
        public static void Main()
        {
            // The attribute is read by reflection, so no COM object is created; the cast expects
            // the attribute to be present.
            Type coclass = ((CoClassAttribute)Attribute.GetCustomAttribute(typeof(MMControl), typeof(CoClassAttribute))).CoClass;
            Console.WriteLine("MMControl is implemented by " + coclass.FullName);
            Console.WriteLine("  class id {" + coclass.GUID + "}, interface id {" + typeof(MMControl).GUID + "}");
            // Enum.GetValues sorts by unsigned magnitude, so these lines print in numeric order
            // rather than declaration order.
            foreach (ModeConstants mode in Enum.GetValues(typeof(ModeConstants)))
            {
                Console.WriteLine(mode + " = " + (int)mode);
            }
            foreach (NotifyConstants notify in Enum.GetValues(typeof(NotifyConstants)))
            {
                Console.WriteLine(notify + " = " + (int)notify);
            }
            OLEDropEffectConstants scrollCopy = OLEDropEffectConstants.mciOLEDropEffectScroll | OLEDropEffectConstants.mciOLEDropEffectCopy;
            OLEDropEffectConstants scrollMove = OLEDropEffectConstants.mciOLEDropEffectScroll | OLEDropEffectConstants.mciOLEDropEffectMove;
            // X8 pads each combined value to eight hex digits.
            Console.WriteLine("Scroll | Copy = 0x" + ((int)scrollCopy).ToString("X8") + ", Scroll | Move = 0x" + ((int)scrollMove).ToString("X8"));
        }
    }
}
