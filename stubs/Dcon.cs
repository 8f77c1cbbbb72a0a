// Stand-in for the library of the modules on the controller's serial ports (DCONCE): every
// call works on the rack file (Device.Rack), at the place "comP.A" of the module at address A
// on port P, or "comP.A.slotN" of slot N in the remote unit whose network id is A.
using System.Collections.Generic;
using Device;

namespace DCONCE
{
    public static class Dcon
    {
        static readonly HashSet<byte> openPorts = new HashSet<byte>();

        static string Place(byte port, byte address)
        {
            return "com" + port + "." + address;
        }

        static string Place(byte port, byte id, byte slot)
        {
            return Place(port, id) + ".slot" + slot;
        }

        /// <summary>Ok when the port is open and a module sits at the place.</summary>
        static int Reach(byte port, string place)
        {
            if (!openPorts.Contains(port))
                return Rack.PortError;
            return Rack.Get(place) == "" ? Rack.TimeOut : Rack.Ok;
        }

        static int WriteBit(byte port, string place, byte channel, byte value)
        {
            int error = Reach(port, place);
            if (error == Rack.Ok)
                Rack.SetBit(place, channel, value);
            return error;
        }

        static int ReadBits(byte port, string place, ulong mask, out ulong bits)
        {
            bits = 0;
            int error = Reach(port, place);
            if (error == Rack.Ok)
                bits = Rack.Bits(place + ".di", mask);
            return error;
        }

        static int WriteAnalog(byte port, string place, int channel, float value)
        {
            int error = Reach(port, place);
            if (error == Rack.Ok)
                Rack.SetItem(place + ".ao", channel, Rack.Text(value));
            return error;
        }

        static int ReadAnalog(byte port, string place, int channel, out float value)
        {
            value = 0;
            int error = Reach(port, place);
            if (error == Rack.Ok)
                value = (float)Rack.Number(place + ".ai", channel);
            return error;
        }

        public static class UART
        {
            /// <summary>
            /// The baudrate, dataBits, parity and stopBits arguments are ignored, and this stub
            /// only records the port number as open. A real serial port is set up with these
            /// settings.
            /// </summary>
            public static int Open_Com(byte port, uint baudrate, byte dataBits, byte parity, byte stopBits)
            {
                return openPorts.Add(port) ? Rack.Ok : Rack.PortError;
            }

            public static int Close_Com(byte port)
            {
                openPorts.Remove(port);
                return Rack.Ok;
            }
        }

        public static class i7060
        {
            /// <summary>
            /// The checksum and timeout arguments are ignored in this stub, and the call returns at
            /// once. TimeOut here only means the rack file lists no module at the place, not that a
            /// reply was awaited.
            /// </summary>
            public static int DO_Bit(byte port, byte address, byte channel, byte value, byte checksum, ushort timeout)
            {
                return WriteBit(port, Place(port, address), channel, value);
            }

            public static int DI_4(byte port, byte address, byte checksum, ushort timeout, out byte di)
            {
                ulong bits;
                int error = ReadBits(port, Place(port, address), 0xF, out bits);
                di = (byte)bits;
                return error;
            }
        }

        public static class i7021
        {
            public static int AnalogOut(byte port, byte address, float value, byte checksum, ushort timeout)
            {
                return WriteAnalog(port, Place(port, address), 0, value);
            }
        }

        public static class i7012
        {
            public static int AnalogIn(byte port, byte address, byte checksum, ushort timeout, out float value)
            {
                return ReadAnalog(port, Place(port, address), 0, out value);
            }
        }

        public static class i87055
        {
            public static int DO_Bit(byte port, byte address, byte channel, byte value, byte checksum, ushort timeout)
            {
                return WriteBit(port, Place(port, address), channel, value);
            }

            public static int DI_8(byte port, byte address, byte checksum, ushort timeout, out byte di)
            {
                ulong bits;
                int error = ReadBits(port, Place(port, address), 0xFF, out bits);
                di = (byte)bits;
                return error;
            }
        }

        public static class i87024
        {
            public static int AnalogOut(byte port, byte address, byte channel, float value, byte checksum, ushort timeout)
            {
                return WriteAnalog(port, Place(port, address), channel, value);
            }
        }

        public static class i87017
        {
            /// <summary>Fills the eight channels of data with the module's inputs.</summary>
            public static int AnalogIn_All(byte port, byte address, byte checksum, ushort timeout, byte mode, float[] data)
            {
                string place = Place(port, address);
                int error = Reach(port, place);
                if (error == Rack.Ok)
                    Rack.FillChannels(place + ".ai", data);
                return error;
            }
        }

        public static class i8053
        {
            public static int DI_16(byte port, byte id, byte slot, byte checksum, ushort timeout, out ushort di)
            {
                ulong bits;
                int error = ReadBits(port, Place(port, id, slot), 0xFFFF, out bits);
                di = (ushort)bits;
                return error;
            }
        }

        public static class i8057
        {
            public static int DO_Bit(byte port, byte id, byte slot, byte channel, byte value, byte checksum, ushort timeout)
            {
                return WriteBit(port, Place(port, id, slot), channel, value);
            }

            public static int DO_16(byte port, byte id, byte slot, ushort data, byte checksum, ushort timeout)
            {
                string place = Place(port, id, slot);
                int error = Reach(port, place);
                if (error == Rack.Ok)
                    Rack.Set(place + ".do", Rack.Hex(data));
                return error;
            }
        }

        public static class i8017
        {
            public static int AnalogIn(byte port, byte id, byte slot, byte channel, byte checksum, ushort timeout, out float value)
            {
                return ReadAnalog(port, Place(port, id, slot), channel, out value);
            }
        }

        public static class i8024
        {
            public static int AnalogOut(byte port, byte id, byte slot, byte channel, float value, byte checksum, ushort timeout)
            {
                return WriteAnalog(port, Place(port, id, slot), channel, value);
            }
        }
    }
}
