/*
 * Defines the contract between a host application and its plugins for exchanging CAN messages. A
 * plugin gets the IHost through Initialize and can then send frames, read catalog values and
 * report its closing through it, while the host pushes received messages and display requests into
 * the plugin. The nested DataByte enums give bit masks for an eight-byte payload held in one
 * 64-bit value, and CAN_Message carries one frame with its timing and display state.
 */
using System;
using System.Drawing;

namespace JALLETOR.Interfaces
{
    public interface IPlugin
    {
        // interfaces from JALLETOR
        void Initialize(IHost Host, string HostClassName);
        string PartNumber { get; }
        string Name { get; }
        void Close();

        bool ShowWindow(IPlugin.OpenDialog NewWindow, Point UserLocation, int Mode);

        void UpdateCANCollection(Microsoft.VisualBasic.Collection CANMessages);

        bool DeveloperMode{get;}

        void SendCANMessage(IPlugin.CAN_Message CANMessage);

        void SetScope(Color TheColor, int Item, int AddOrRemove);

        /// <summary>
        /// Byte N of the payload sits in bits 8N to 8N+7 of a long, so each DataByte enum shifts
        /// the same eight masks by 8N; for example DataByte1.BIT_2 is 0x4 &lt;&lt; 8 = 0x400.
        /// </summary>
        public enum DataByte0 : long
        {
            BIT_0 = 0x01,
            BIT_1 = 0x02,
            BIT_2 = 0x04,
            BIT_3 = 0x08,
            BIT_4 = 0x10,
            BIT_5 = 0x20,
            BIT_6 = 0x40,
            BIT_7 = 0x80
        }

        public enum DataByte1 : long
        {
            /// <summary>
            /// The L suffix makes each shift operate on a long; on an int, C# masks the shift count
            /// to five bits, so 0x80 &lt;&lt; 56 would become 0x80 &lt;&lt; 24.
            /// </summary>
            BIT_0 = 0x1L << 8,
            BIT_1 = 0x2L << 8,
            BIT_2 = 0x4L << 8,
            BIT_3 = 0x8L << 8,
            BIT_4 = 0x10L << 8,
            BIT_5 = 0x20L << 8,
            BIT_6 = 0x40L << 8,
            BIT_7 = 0x80L << 8
        }

        public enum DataByte2 : long
        {
            BIT_0 = 0x1L << 16,
            BIT_1 = 0x2L << 16,
            BIT_2 = 0x4L << 16,
            BIT_3 = 0x8L << 16,
            BIT_4 = 0x10L << 16,
            BIT_5 = 0x20L << 16,
            BIT_6 = 0x40L << 16,
            BIT_7 = 0x80L << 16
        }

        public enum DataByte3 : long
        {
            BIT_0 = 0x1L << 24,
            BIT_1 = 0x2L << 24,
            BIT_2 = 0x4L << 24,
            BIT_3 = 0x8L << 24,
            BIT_4 = 0x10L << 24,
            BIT_5 = 0x20L << 24,
            BIT_6 = 0x40L << 24,
            BIT_7 = 0x80L << 24
        }

        public enum DataByte4 : long
        {
            BIT_0 = 0x1L << 32,
            BIT_1 = 0x2L << 32,
            BIT_2 = 0x4L << 32,
            BIT_3 = 0x8L << 32,
            BIT_4 = 0x10L << 32,
            BIT_5 = 0x20L << 32,
            BIT_6 = 0x40L << 32,
            BIT_7 = 0x80L << 32
        }

        public enum DataByte5 : long
        {
            BIT_0 = 0x1L << 40,
            BIT_1 = 0x2L << 40,
            BIT_2 = 0x4L << 40,
            BIT_3 = 0x8L << 40,
            BIT_4 = 0x10L << 40,
            BIT_5 = 0x20L << 40,
            BIT_6 = 0x40L << 40,
            BIT_7 = 0x80L << 40
        }

        public enum DataByte6 : long
        {
            BIT_0 = 0x1L << 48,
            BIT_1 = 0x2L << 48,
            BIT_2 = 0x4L << 48,
            BIT_3 = 0x8L << 48,
            BIT_4 = 0x10L << 48,
            BIT_5 = 0x20L << 48,
            BIT_6 = 0x40L << 48,
            BIT_7 = 0x80L << 48
        }

        public enum DataByte7 : long
        {
            BIT_0 = 0x1L << 56,
            BIT_1 = 0x2L << 56,
            BIT_2 = 0x4L << 56,
            BIT_3 = 0x8L << 56,
            BIT_4 = 0x10L << 56,
            BIT_5 = 0x20L << 56,
            /// <summary>
            /// With the shift of 56, BIT_7 lands on the sign bit, so its value is negative.
            /// </summary>
            BIT_6 = 0x40L << 56,
            BIT_7 = 0x80L << 56
        }

        /// <summary>
        /// Passed to ShowWindow, pairing an owner object with a string key.
        /// </summary>
        public struct  OpenDialog
        {
          public Object Parent;
          public string Key;
        }

        // public data items
        public class CAN_Message
        {
            public byte[] ID;
            public byte DL;
            public byte[] Data;
            public int Count;
            public int LastCount;
            public string Tag;
            public long LastTime;
            public long ThisTime;
            public int ListviewIndex;
            public string Name; // used if known
            public bool UpdateDisplay;
            public bool Standard11;

            public CAN_Message()
            {
                // The constructor allocates ID and Data at fixed sizes of 4 and 8 bytes, so
                // neither array is null on a new message.
                ID = new byte[4]; Data = new byte[8];
            }

        }
    }

    public interface IHost
    {
        /// <summary>
        /// Dlength defaults to 8, the same size as CAN_Message.Data.
        /// </summary>
        void SendCAN(byte[] address, byte[] databytes, bool LegacyMode, bool SID, int Dlength = 8);
        int GetCatalogValue(int Index);
        string GetCatalogText(int Index);

        Object MyForm { get; }

        void PluginClosed(string PartNumber); // Tells host that a plugin has been closed

        void ClearMessages();

        bool IsConnected { get; }

    }
}
