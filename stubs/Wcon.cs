// Stand-in for the controller's own library (Wincon) and the cards in its slots 1-7: every
// call works on the rack file (Device.Rack), at the place "slotN".
using System.Collections.Generic;
using Device;

namespace Wincon
{
    public static class Wcon
    {
        static string Place(int slot)
        {
            return "slot" + slot;
        }

        static bool Holds(int slot, string module)
        {
            return Rack.Get(Place(slot)) == module;
        }

        static bool Present(int slot)
        {
            return Rack.Get(Place(slot)) != "";
        }

        public static class System
        {
            /// <summary>Returns the number after "80" of an I-80xx card, 0 for any other slot.</summary>
            public static int GetNameOfModule(int slot, ref string name)
            {
                name = Rack.Get(Place(slot));
                int code;
                if (name.StartsWith("80") && name.Length >= 4 && int.TryParse(name.Substring(2, 2), out code))
                    return code;
                return 0;
            }
        }

        static uint ReadDI(int slot, uint mask)
        {
            return Present(slot) ? (uint)Rack.Bits(Place(slot) + ".di", mask) : 0;
        }

        static int WriteDO(int slot, uint value)
        {
            if (!Present(slot))
                return Rack.TimeOut;
            Rack.Set(Place(slot) + ".do", Rack.Hex(value));
            return Rack.Ok;
        }

        public static class i8040
        {
            public static uint DI_32(int slot) { return ReadDI(slot, 0xFFFFFFFF); }
        }

        public static class i8051
        {
            public static ushort DI_16(int slot) { return (ushort)ReadDI(slot, 0xFFFF); }
        }

        public static class i8058
        {
            public static byte DI_8(int slot) { return (byte)ReadDI(slot, 0xFF); }
        }

        public static class i8041
        {
            public static int DO_32(int slot, int data) { return WriteDO(slot, (uint)data); }
        }

        public static class i8057
        {
            public static int DO_16(int slot, ushort data) { return WriteDO(slot, data); }
        }

        public static class i8060
        {
            public static int DO_8(int slot, byte data) { return WriteDO(slot, data); }
        }

        public static class i8063
        {
            public static int DIO_DO_8(int slot, byte data) { return WriteDO(slot, data); }
        }

        public static class i8064
        {
            public static int DO_8(int slot, byte data) { return WriteDO(slot, data); }
        }

        public static class i8024
        {
            public static int Initial(int slot)
            {
                if (!Present(slot))
                    return Rack.TimeOut;
                Rack.Set(Place(slot) + ".ao", "0,0,0,0");
                return Rack.Ok;
            }

            public static int VoltageOut(int slot, int channel, float value)
            {
                if (!Present(slot))
                    return Rack.TimeOut;
                Rack.SetItem(Place(slot) + ".ao", channel, Rack.Text(value));
                return Rack.Ok;
            }
        }

        public static class i8017H
        {
            static int selectedSlot, selectedChannel;
            /// <summary>Full scale of gain 0-4: 10 V, 5 V, 2.5 V, 1.25 V, 20 mA.</summary>
            static readonly float[] FullScale = { 10f, 5f, 2.5f, 1.25f, 20f };

            /// <summary>
            /// Initial only checks that the rack lists some module at the slot and sets nothing up
            /// on a card.
            /// </summary>
            public static int Initial(int slot)
            {
                return Present(slot) ? Rack.Ok : Rack.TimeOut;
            }

            /// <summary>
            /// The gain and mode are ignored here, and only the slot and channel are kept for
            /// Get_AD_FValue, which limits by the gain passed to it instead. On a real card this
            /// call sets the input range.
            /// </summary>
            public static int Set_Channel_Gain_Mode(int slot, int channel, int gain, int mode)
            {
                selectedSlot = slot;
                selectedChannel = channel;
                return Present(slot) ? Rack.Ok : Rack.TimeOut;
            }

            /// <summary>The selected channel's input, limited to the full scale of the gain.</summary>
            public static float Get_AD_FValue(int gain)
            {
                if (!Present(selectedSlot))
                    return 0;
                float value = (float)Rack.Number(Place(selectedSlot) + ".ai", selectedChannel);
                return global::System.Math.Max(-FullScale[gain], global::System.Math.Min(FullScale[gain], value));
            }
        }

        // The I-87K modules in the slots answer through the controller's module COM port.
        static bool comOpen;

        public static ushort i87K_Open_COM()
        {
            if (comOpen)
                return Rack.PortError;
            comOpen = true;
            return Rack.Ok;
        }

        public static ushort i87K_Close_COM()
        {
            comOpen = false;
            return Rack.Ok;
        }

        static ushort I87K(int slot)
        {
            if (!comOpen)
                return Rack.PortError;
            return Rack.Get(Place(slot)).StartsWith("87") ? (ushort)Rack.Ok : (ushort)Rack.TimeOut;
        }

        public static ushort i87K_ReadModuleConfig(int slot, ref byte typeCode, ref byte format)
        {
            typeCode = 0;
            format = 0;
            ushort error = I87K(slot);
            if (error != Rack.Ok)
                return error;
            double[] config = Rack.Numbers(Place(slot) + ".config", 2);
            typeCode = (byte)config[0];
            format = (byte)config[1];
            return Rack.Ok;
        }

        public static ushort i87K_SetModuleConfig(int slot, byte typeCode, byte format)
        {
            ushort error = I87K(slot);
            if (error == Rack.Ok)
                Rack.Set(Place(slot) + ".config", Rack.Hex(typeCode) + "," + Rack.Hex(format));
            return error;
        }

        public static class i87055
        {
            public static ushort DO_8(int slot, byte data)
            {
                ushort error = I87K(slot);
                if (error == Rack.Ok)
                    Rack.Set(Place(slot) + ".do", Rack.Hex(data));
                return error;
            }

            public static ushort DI_8(int slot, ref byte data)
            {
                data = 0;
                ushort error = I87K(slot);
                if (error == Rack.Ok)
                    data = (byte)Rack.Bits(Place(slot) + ".di", 0xFF);
                return error;
            }
        }

        public static class i87024
        {
            public static ushort AnalogOut(int slot, byte channel, float value)
            {
                ushort error = I87K(slot);
                if (error == Rack.Ok)
                    Rack.SetItem(Place(slot) + ".ao", channel, Rack.Text(value));
                return error;
            }
        }

        public static class i87017
        {
            /// <summary>Fills the eight channels of data with the module's inputs.</summary>
            public static ushort AnalogIn_All(int slot, byte mode, float[] data)
            {
                ushort error = I87K(slot);
                if (error == Rack.Ok)
                    Rack.FillChannels(Place(slot) + ".ai", data);
                return error;
            }
        }

        public static class i8080
        {
            /// <summary>The driver's copy of one card's frequencies and counts, filled by AutoScan.</summary>
            class Copy
            {
                public double[] Freq = new double[8];
                public double[] Count = new double[8];
            }

            static readonly Dictionary<int, Copy> driver = new Dictionary<int, Copy>();

            public static int InitDriver(int slot)
            {
                if (!Holds(slot, "8080"))
                    return Rack.TimeOut;
                driver[slot] = new Copy();
                return Rack.Ok;
            }

            public static int AutoScan()
            {
                foreach (KeyValuePair<int, Copy> card in driver)
                {
                    if (!Holds(card.Key, "8080"))
                        continue;
                    card.Value.Freq = Rack.Numbers(Place(card.Key) + ".freq", 8);
                    card.Value.Count = Rack.Numbers(Place(card.Key) + ".count", 8);
                }
                return Rack.Ok;
            }

            public static int ReadFreq(int slot, int channel, out float freq)
            {
                freq = 0;
                Copy copy;
                if (!driver.TryGetValue(slot, out copy))
                    return Rack.TimeOut;
                freq = (float)copy.Freq[channel];
                return Rack.Ok;
            }

            /// <summary>The count modulo 2^32, and the overflows above it.</summary>
            public static int ReadCntUp(int slot, int channel, out uint count, out ushort overflow)
            {
                count = 0;
                overflow = 0;
                Copy copy;
                if (!driver.TryGetValue(slot, out copy))
                    return Rack.TimeOut;
                ulong total = (ulong)copy.Count[channel];
                count = (uint)(total & 0xFFFFFFFF);
                overflow = (ushort)(total >> 32);
                return Rack.Ok;
            }

            public static int ClrCnt(int slot, int channel)
            {
                if (!Holds(slot, "8080"))
                    return Rack.TimeOut;
                Rack.SetItem(Place(slot) + ".count", channel, "0");
                return Rack.Ok;
            }

            public static int SetChannelMode(int slot, int channel, short mode)
            {
                if (!Holds(slot, "8080"))
                    return Rack.TimeOut;
                Rack.SetItem(Place(slot) + ".mode", channel, mode.ToString());
                return Rack.Ok;
            }

            public static int ReadChannelMode(int slot, int channel, out short mode)
            {
                return ReadShort(slot, ".mode", channel, out mode);
            }

            public static int ReadXorRegister(int slot, out short value)
            {
                return ReadShort(slot, ".xor", 0, out value);
            }

            public static int ReadDiXor(int slot, out short value)
            {
                return ReadShort(slot, ".dixor", 0, out value);
            }

            static int ReadShort(int slot, string key, int index, out short value)
            {
                value = 0;
                if (!Holds(slot, "8080"))
                    return Rack.TimeOut;
                value = (short)(long)Rack.Number(Place(slot) + key, index);
                return Rack.Ok;
            }

            public static int SetFreqConfiguration(int slot, short autoTT, short autoVV, short lowTT, short lowVV, short highTT, short highVV)
            {
                if (!Holds(slot, "8080"))
                    return Rack.TimeOut;
                Rack.Set(Place(slot) + ".freqconfig", string.Join(",", autoTT, autoVV, lowTT, lowVV, highTT, highVV));
                return Rack.Ok;
            }

            public static int ReadFreqConfiguration(int slot, out short autoTT, out short autoVV, out short lowTT, out short lowVV, out short highTT, out short highVV)
            {
                bool found = Holds(slot, "8080");
                double[] config = found ? Rack.Numbers(Place(slot) + ".freqconfig", 6) : new double[6];
                autoTT = (short)config[0];
                autoVV = (short)config[1];
                lowTT = (short)config[2];
                lowVV = (short)config[3];
                highTT = (short)config[4];
                highVV = (short)config[5];
                return found ? Rack.Ok : Rack.TimeOut;
            }
        }

        public static class i8090
        {
            static readonly Dictionary<int, int> registered = new Dictionary<int, int>();
            static readonly Dictionary<int, int[]> latched = new Dictionary<int, int[]>();

            /// <summary>The place of a registered card whose slot still holds an 8090, else null.</summary>
            static string Card(int card)
            {
                int slot;
                return registered.TryGetValue(card, out slot) && Holds(slot, "8090") ? Place(slot) : null;
            }

            public static int REGISTRATION(int card, int slot)
            {
                if (!Holds(slot, "8090"))
                    return Rack.TimeOut;
                registered[card] = slot;
                latched[card] = new int[3];
                return Rack.Ok;
            }

            public static int INIT_CARD(int card, byte xMode, byte yMode, byte zMode)
            {
                string place = Card(card);
                if (place == null)
                    return Rack.TimeOut;
                Rack.Set(place + ".mode", string.Join(",", xMode, yMode, zMode));
                return Rack.Ok;
            }

            /// <summary>Latches the three counts that GET_ENCODER32 then answers with.</summary>
            public static int ENCODER32_ISR(int card)
            {
                string place = Card(card);
                if (place == null)
                    return Rack.TimeOut;
                double[] counts = Rack.Numbers(place + ".encoder", 3);
                for (int axis = 0; axis < 3; axis++)
                    latched[card][axis] = (int)(long)counts[axis];
                return Rack.Ok;
            }

            /// <summary>The latched count of axis 1-3 (X, Y, Z).</summary>
            public static int GET_ENCODER32(int card, byte axis)
            {
                int[] counts;
                return latched.TryGetValue(card, out counts) ? counts[axis - 1] : 0;
            }

            public static int RESET_ENCODER32(int card, byte axis)
            {
                string place = Card(card);
                if (place == null)
                    return Rack.TimeOut;
                Rack.SetItem(place + ".encoder", axis - 1, "0");
                return Rack.Ok;
            }
        }
    }
}
