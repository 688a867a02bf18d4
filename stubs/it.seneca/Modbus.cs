// Stands in for the maker's outside library it.seneca.* (namespaces it.seneca.modules and
// it.seneca.modules.modbus): the serial settings, the found device and a Modbus RTU master that
// hands on to stubs/Controlli's clsModbus.
using System;
using System.IO;
using System.IO.Ports;
using Controlli;

namespace it.seneca.modules
{
    /// <summary>A register link to a device.</summary>
    public interface IModbusAdapter
    {
        string Port { get; }
        /// <summary>Function 03; throws when no valid reply comes.</summary>
        int[] ReadHoldingRegisters(int start, int count);
        /// <summary>Function 16; throws when no valid reply comes.</summary>
        void WriteHoldingRegisters(int start, int[] values);
        void Close();
    }

    /// <summary>One way of connecting offered by the Connection dialog.</summary>
    public class ConnectionOption
    {
        /// <summary>The line speeds Rate indexes.</summary>
        public static readonly int[] Rates = { 1200, 2400, 4800, 9600, 19200, 38400, 57600, 115200 };

        public string Name { get; set; }
        /// <summary>False when the settings are fixed.</summary>
        public bool HasOptions { get; set; }
        public int Bits { get; set; }
        public Parity Parity { get; set; }
        public int Slave { get; set; }
        public StopBits Stop { get; set; }
        /// <summary>Index in Rates.</summary>
        public int Rate { get; set; }

        public override string ToString()
        {
            return Name;
        }
    }

    /// <summary>A device found by a search.</summary>
    public class Device
    {
        public string Port { get; set; }
        public string Name { get; set; }
        public string Version { get; set; }
    }
}

namespace it.seneca.modules.modbus
{
    using it.seneca.modules;

    /// <summary>Modbus RTU master on a serial port.</summary>
    public class ModbusRtu : IModbusAdapter
    {
        private clsSeriale seriale = new clsSeriale();
        private clsModbus modbus = new clsModbus();

        public string Port { get; private set; }

        /// <summary>Opens the port with the option's settings; throws when it cannot be opened.</summary>
        public ModbusRtu(string port, ConnectionOption option)
        {
            Port = port;
            seriale.Serial_Open(port, ConnectionOption.Rates[option.Rate], option.Parity, option.Bits, option.Stop, 500, Handshake.None);
            modbus.Modbus_setSerial(ref seriale);
            modbus.Address = option.Slave;
            modbus.nRetry = 2;
            modbus.Timeout = 500;
        }

        public int[] ReadHoldingRegisters(int start, int count)
        {
            int[] r;
            lock (modbus) r = modbus.Read_Holding_Registers(start, count);
            if (r.Length != count) throw new IOException("No reply from the device on " + Port);
            return r;
        }

        public void WriteHoldingRegisters(int start, int[] values)
        {
            byte[] r;
            lock (modbus) r = modbus.Write_Multiple_Register(start, values.Length, ref values);
            if (r.Length == 0) throw new IOException("No reply from the device on " + Port);
        }

        /// <summary>Closes the port; the next request opens it again.</summary>
        public void Close()
        {
            seriale.Serial_Close();
        }
    }
}
