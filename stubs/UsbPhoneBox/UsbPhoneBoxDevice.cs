// Stand-in for the USB phone box and its ActiveX control (CLSID 9B5942A6-FE19-49F2-AFB3-97DB09FC20E6),
// compiled into AxInterop.USBPHONEBOXCTRLLib; the AxHost stand-in creates it for AxUsbPhoneBoxCtrl.
// It is driven by the text file named by the environment variable USBPHONEBOX: a WinForms timer
// reads each complete line appended to the file and raises one event on the connected sinks, on
// the UI thread, for device 0:
//   plug 1 / plug 0          UsbPlug(0, 1) plugged in / UsbPlug(0, 0) unplugged
//   event 11                 UsbPhoneEvent(0, 11, 0)
//   call 02088881234 张三     OnComingCall(0, now, number, name)
//   handoff                  PhoneHandoff(0)
//   ring                     Ring(0)
//   key 5                    UsbPhoneKeyPress(0, 5)
// Lines already in the file when the device is created (frmMain is built) happened before it and
// are skipped; a file that does not exist yet is read from its start once it appears, and one that
// shrinks is read again from its start. The file is read as UTF-8; a line it cannot read goes to
// standard error. Without the variable the device raises nothing (it stays unplugged).
// Each call the program makes on the device is written as one line to standard output, e.g.
// "USBPHONEBOX DialNumber 0 02088881234 11". Methods the program does not call throw
// NotSupportedException; the three properties keep what is set.

namespace AxUSBPHONEBOXCTRLLib
{
    using System;
    using System.Collections.Generic;
    using System.IO;
    using System.Runtime.InteropServices;
    using System.Text;
    using System.Windows.Forms;
    using USBPHONEBOXCTRLLib;

    [Guid("9B5942A6-FE19-49F2-AFB3-97DB09FC20E6")]
    internal sealed class UsbPhoneBoxDevice : _DUsbPhoneBoxCtrl, IEventSource, IDisposable
    {
        private readonly List<_DUsbPhoneBoxCtrlEvents> sinks = new List<_DUsbPhoneBoxCtrlEvents>();
        private readonly string path = Environment.GetEnvironmentVariable("USBPHONEBOX");
        private readonly Timer timer;
        private long offset;

        public UsbPhoneBoxDevice()
        {
            if (string.IsNullOrEmpty(this.path))
            {
                return;
            }
            this.offset = File.Exists(this.path) ? new FileInfo(this.path).Length : 0;
            this.timer = new Timer { Interval = 200 };
            this.timer.Tick += (sender, e) => this.ReadLines();
            this.timer.Start();
        }

        public int _EnableWatchDog { get; set; }

        public int EnableWatchDog { get; set; }

        public short OcxVersion { get; set; }

        public void Advise(Type eventInterface, object sink)
        {
            if (eventInterface != typeof(_DUsbPhoneBoxCtrlEvents))
            {
                throw new ArgumentException("No connection point for " + eventInterface.Name + ".");
            }
            this.sinks.Add((_DUsbPhoneBoxCtrlEvents)sink);
        }

        public void Unadvise(object sink)
        {
            this.sinks.Remove((_DUsbPhoneBoxCtrlEvents)sink);
        }

        public void Dispose()
        {
            this.timer?.Dispose();
        }

        public int GetCurrentSelDevice()
        {
            Log("GetCurrentSelDevice");
            return 0;
        }

        public void HandFreeOn(int deviceId)
        {
            Log("HandFreeOn", deviceId);
        }

        public void HandFreeOff(int deviceId)
        {
            Log("HandFreeOff", deviceId);
        }

        public void DialNumber(int deviceId, string szDialNumber, short dialLength)
        {
            Log("DialNumber", deviceId, szDialNumber, dialLength);
        }

        public short GetUsbPhoneHwVersion(int deviceId) { throw NotUsed(); }

        public string GetStatusString(int statuCode, int language) { throw NotUsed(); }

        public void SetDtmfTiming(int deviceId, short timing) { throw NotUsed(); }

        public void PhoneRFunction(int deviceId, short offTiming) { throw NotUsed(); }

        public short GetPhoneStatus(int deviceId) { throw NotUsed(); }

        public string GetKeyCodeString(short keyCode, short language) { throw NotUsed(); }

        public int SetCurSetDevice(int deviceId) { throw NotUsed(); }

        public void SetCallBack(object eventCallBackFunc, object comingcallCallBackFunc) { throw NotUsed(); }

        public void AboutBox() { throw NotUsed(); }

        private static Exception NotUsed()
        {
            return new NotSupportedException("The phone box stand-in does not offer this call.");
        }

        private static void Log(string method, params object[] args)
        {
            Console.WriteLine("USBPHONEBOX " + method + (args.Length > 0 ? " " + string.Join(" ", args) : ""));
        }

        /// <summary>Raises an event for each complete line appended since the last tick.</summary>
        private void ReadLines()
        {
            byte[] bytes;
            try
            {
                using (FileStream stream = new FileStream(this.path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite | FileShare.Delete))
                {
                    this.offset = stream.Length < this.offset ? 0 : this.offset;
                    stream.Position = this.offset;
                    bytes = new BinaryReader(stream).ReadBytes((int)(stream.Length - this.offset));
                }
            }
            catch (IOException)
            {
                return;
            }
            int end = Array.LastIndexOf(bytes, (byte)'\n') + 1;
            this.offset += end;
            foreach (string line in Encoding.UTF8.GetString(bytes, 0, end).Split('\n'))
            {
                if (line.Trim().Length > 0)
                {
                    this.Raise(line.Trim());
                }
            }
        }

        private void Raise(string line)
        {
            string[] word = line.Split(new[] { ' ', '\t' }, 3, StringSplitOptions.RemoveEmptyEntries);
            Action<_DUsbPhoneBoxCtrlEvents> raise;
            short code;
            switch (word[0] + "/" + word.Length)
            {
                case "plug/2" when short.TryParse(word[1], out code): raise = sink => sink.UsbPlug(0, code); break;
                case "event/2" when short.TryParse(word[1], out code): raise = sink => sink.UsbPhoneEvent(0, code, 0); break;
                case "key/2" when short.TryParse(word[1], out code): raise = sink => sink.UsbPhoneKeyPress(0, code); break;
                case "call/2": raise = sink => sink.OnComingCall(0, DateTime.Now, word[1], ""); break;
                case "call/3": raise = sink => sink.OnComingCall(0, DateTime.Now, word[1], word[2]); break;
                case "handoff/1": raise = sink => sink.PhoneHandoff(0); break;
                case "ring/1": raise = sink => sink.Ring(0); break;
                default:
                    Console.Error.WriteLine("USBPHONEBOX: cannot read the line \"" + line + "\"");
                    return;
            }
            foreach (_DUsbPhoneBoxCtrlEvents sink in this.sinks.ToArray())
            {
                raise(sink);
            }
        }
    }
}
