using System;
using System.Drawing;
using System.IO.Ports;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Controlli;
using Easy_ZE_4DI2AI2DO.My;
using Easy_ZE_4DI2AI2DO.My.Resources;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace Easy_ZE_4DI2AI2DO
{
	public partial class Procedura_guidata : Form
	{
		/// <summary>
		/// Sends one 128-byte firmware step per tick. The step count equals the image length
		/// divided by 128: 4032 × 128 = 516096 bytes, and 8128 × 128 = 1040384 bytes for the larger
		/// image.
		/// </summary>
		private void TimerDwn_Tick(object sender, EventArgs e)
		{
			int buttoFw = 4032;
			if (firmwareUpdate.Length == 1040384)
			{
				buttoFw = 8128;
			}
			// The timer is stopped while the slow serial exchange runs, so ticks cannot overlap.
			// It is restarted only after a step succeeds, so any failure or return ends the
			// upload.
			TimerDwn.Stop();
			long startTime = DateTime.Now.Ticks;
			try
			{
				// steps of 128 byte
				if (firmwareUpdateIndex == 0)
				{
					// set serial port
					if (mCom.Serial_isOpen())
						mCom.Serial_Close();
					string comToUse = ricautComs[ricautIndCom];
					mCom.Serial_Open(comToUse, 38400, Parity.None, 8, StopBits.Two, 300, Handshake.None);
					mRtu.Modbus_setSerial(ref mCom);
					mRtu.nRetry = 3;
					mRtu.Address = 1;
					mRtu.Timeout = 1000;
					barUpdate.Visible = true;
				}

				// Progress is a percentage of the steps. For example, step 2016 of 4032 gives 50.
				barUpdate.Value = (int)Math.Round(firmwareUpdateIndex * 100.0 / buttoFw);

				int[] reg = new int[66];

				// Even step n writes bytes (n+1)*128 to (n+1)*128+127 into the 64 registers from
				// 1066. For n = 0, that is bytes 128..255.
				if (firmwareUpdateIndex % 2 == 0)
				{ // write
					for (int i = 0; i <= 63; i++)
					{
						// Each register takes two bytes, the first one as the high byte. Bytes
						// 0x12 and 0x34 give 0x1234.
						reg[i] = firmwareUpdate[(firmwareUpdateIndex + 1) * 128 + i * 2] * 256;
						ref int argretValue = ref reg[i];
						argretValue += firmwareUpdate[(firmwareUpdateIndex + 1) * 128 + (i * 2 + 1)];
                    }
					byte[] ret = mRtu.Write_Multiple_Register(1066, 64, ref reg);

					if (ret.Length == 0)
					{
						stopUpdate.Visible = false;
						barUpdate.Visible = false;
						ButtonHome.Enabled = true;
						btnAvanti.Enabled = false;
						btnIndietro.Enabled = true;
						btnSelectFWUpdate.Enabled = true;
						btnSendUpdateFw.Enabled = true;
						mCom.Serial_Close();
						visualizzaMsgErrore(My.Resources.Resources.UpdateFail, null);
						return;
					}
				}
				else
				{
					// Odd step n writes bytes (n-1)*128 onward, which is the first half of the
					// block the previous even step started. For n = 1, that is bytes 0..127.
					for (int i = 0; i <= 63; i++)
					{
						reg[2 + i] = firmwareUpdate[(firmwareUpdateIndex - 1) * 128 + i * 2] * 256;
						ref int argretValue = ref reg[2 + i];
						argretValue += firmwareUpdate[(firmwareUpdateIndex - 1) * 128 + (i * 2 + 1)];
					}
					// Register 1000 gets command 3 and register 1001 gets the block number n/2, so
					// step 1 is block 0 and step 3 is block 1. The 64 data registers follow, from
					// 1002.
					reg[0] = 3;
					reg[1] = firmwareUpdateIndex / 2;
					byte[] ret = mRtu.Write_Multiple_Register(1000, 66, ref reg);
					if (ret.Length == 0)
					{
						stopUpdate.Visible = false;
						barUpdate.Visible = false;
						ButtonHome.Enabled = true;
						btnAvanti.Enabled = false;
						btnIndietro.Enabled = true;
						btnSelectFWUpdate.Enabled = true;
						btnSendUpdateFw.Enabled = true;
						mCom.Serial_Close();
						visualizzaMsgErrore(My.Resources.Resources.UpdateFail, null);
						return;
					}
				}
				// The index is advanced only after the device has answered the write. A failed
				// step therefore never counts toward completion.
				firmwareUpdateIndex += 1;
				
				// After the last step, command 4 is written to register 1000. The success message
				// appears only if that write is answered.
				if (firmwareUpdateIndex == buttoFw)
				{
					byte[] ret = mRtu.Write_Single_Register(1000, 4);
					if (ret.Length == 0)
					{
						stopUpdate.Visible = false;
						barUpdate.Visible = false;
						ButtonHome.Enabled = true;
						btnAvanti.Enabled = false;
						btnIndietro.Enabled = true;
						btnSelectFWUpdate.Enabled = true;
						btnSendUpdateFw.Enabled = true;
						mCom.Serial_Close();
						visualizzaMsgErrore(My.Resources.Resources.UpdateFail, null);
						return;
					}
					barUpdate.Value = 100;
					mCom.Serial_Close();
					stopUpdate.Visible = false;
					ButtonHome.Enabled = true;
					btnAvanti.Enabled = false;
					btnIndietro.Enabled = true;
					btnSelectFWUpdate.Enabled = true;
					btnSendUpdateFw.Enabled = true;
					visualizzaConfermaMsg(My.Resources.Resources.UpdateOk);
					barUpdate.Visible = false;
					return;
				}
				
				long dTime = DateTime.Now.Ticks - startTime;
				TimerDwn.Start();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				 Exception exc = ex;
				stopUpdate.Visible = false;
				barUpdate.Visible = false;
				ButtonHome.Enabled = true;
				btnAvanti.Enabled = false;
				btnIndietro.Enabled = true;
				btnSelectFWUpdate.Enabled = true;
				btnSendUpdateFw.Enabled = true;
				try
				{
					mCom.Serial_Close();
				}
				catch (Exception ex2)
				{
					ProjectData.SetProjectError(ex2);
					ProjectData.ClearProjectError();
				}
				visualizzaMsgErrore(My.Resources.Resources.UpdateFail, exc);

				{ ProjectData.ClearProjectError();; }
			}
		}
		/// <summary>
		/// A manual stop is reported to the user as a failed update.
		/// </summary>
		private void stopUpdate_Click(object sender, EventArgs e)
		{
			TimerDwn.Stop();
			try
			{
				mCom.Serial_Close();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Exception ex2 = ex;
				ProjectData.ClearProjectError();
			}
			stopUpdate.Visible = false;
			barUpdate.Visible = false;
			ButtonHome.Enabled = true;
			btnAvanti.Enabled = false;
			btnIndietro.Enabled = true;
			btnSelectFWUpdate.Enabled = true;
			btnSendUpdateFw.Enabled = true;
			visualizzaMsgErrore(My.Resources.Resources.UpdateFail, null);
		}
		/// <summary>
		/// The MAC fields are reset to 255 in every byte and disabled until the checkbox is ticked.
		/// </summary>
		private void initMac()
		{
			chkMAC.Checked = false;
			setMac(false);
			txtMACpsw.Text = "";
			numMAC1.Value = 255m;
			numMAC2.Value = 255m;
			numMAC3.Value = 255m;
			numMAC4.Value = 255m;
			numMAC5.Value = 255m;
			numMAC6.Value = 255m;
		}
		private void setMac(bool b)
		{
			txtMACpsw.Enabled = b;
			numMAC1.Enabled = b;
			numMAC2.Enabled = b;
			numMAC3.Enabled = b;
			numMAC4.Enabled = b;
			numMAC5.Enabled = b;
			numMAC6.Enabled = b;
		}
		private void chkMAC_CheckedChanged(object sender, EventArgs e)
		{
			setMac(chkMAC.Checked);
		}
		/// <summary>
		/// Reads the module state once per tick and redraws the test page. The timer is restarted
		/// only if every read succeeded. An exception shows the error and returns to the home page
		/// instead.
		/// </summary>
		private void TimerTest_Tick(object sender, EventArgs e)
		{
			int[] reg = default;

			TimerTest.Stop();
			try
			{
				if (mCom.Serial_isOpen())
					mCom.Serial_Close();
				string comToUse = ricautComs[ricautIndCom];
				mCom.Serial_Open(comToUse, 38400, Parity.None, 8, StopBits.Two, 300, Handshake.None);
				mRtu.Modbus_setSerial(ref mCom);
				mRtu.nRetry = 3;
				mRtu.Address = 1;
				mRtu.Timeout = 1000;
				reg = new int[0];
				pBarTest.Value = 10;
				// Registers 31..42 hold the IP address, mask and gateway, one octet per register.
				reg = mRtu.Read_Holding_Registers(31, 12);
				if (reg.Length == 0)
					rcvModbusError(null);
				txtTestIP.Text = string.Format("{0}.{1}.{2}.{3}", reg[0], reg[1], reg[2], reg[3]);
				txtTestMask.Text = string.Format("{0}.{1}.{2}.{3}", reg[4], reg[5], reg[6], reg[7]);
				txtTestGat.Text = string.Format("{0}.{1}.{2}.{3}", reg[8], reg[9], reg[10], reg[11]);
				pBarTest.Value = 20;
				reg = mRtu.Read_Holding_Registers(43, 3);
				if (reg.Length == 0)
					rcvModbusError(null);
				// Each of the three registers holds two MAC bytes, high byte first. For example,
				// 0x1A2B becomes "1a.2b".
				txtTestMAC.Text = string.Format("{0:x2}.{1:x2}.{2:x2}.{3:x2}.{4:x2}.{5:x2}", reg[0] / 256, reg[0] % 256, reg[1] / 256, reg[1] % 256, reg[2] / 256, reg[2] % 256);
				pBarTest.Value = 30;
				// Register 2 is the flag word. Bit 0 is the output fault, bits 1 and 2 are analog
				// 1 under and over scale, and bits 3 and 4 are the same for analog 2. A set bit is
				// shown red.
				reg = mRtu.Read_Holding_Registers(2, 13);
				if (reg.Length == 0)
					rcvModbusError(null);
				if ((reg[0] & 1) != 0)
				{
					txtFlagOutFail.BackColor = Color.Red;
				}
				else
				{
					txtFlagOutFail.BackColor = Color.Lime;
				}
				if ((reg[0] & 2) != 0)
				{
					txtFlagAin1UnderScale.BackColor = Color.Red;
				}
				else
				{
					txtFlagAin1UnderScale.BackColor = Color.Lime;
				}
				if ((reg[0] & 4) != 0)
				{
					txtFlagAin1OverScale.BackColor = Color.Red;
				}
				else
				{
					txtFlagAin1OverScale.BackColor = Color.Lime;
				}
				if ((reg[0] & 8) != 0)
				{
					txtFlagAin2UnderScale.BackColor = Color.Red;
				}
				else
				{
					txtFlagAin2UnderScale.BackColor = Color.Lime;
				}
				if ((reg[0] & 16) != 0)
				{
					txtFlagAin2OverScale.BackColor = Color.Red;
				}
				else
				{
					txtFlagAin2OverScale.BackColor = Color.Lime;
				}
				// Analog values go through getint, which reads them as signed 16-bit.
				txtTestAna1.Text = string.Format("{0}", getint(reg[1]));
				txtTestAnaEng1.Text = string.Format("{0}", getint(reg[2]));
				txtTestAna2.Text = string.Format("{0}", getint(reg[3]));
				txtTestAnaEng2.Text = string.Format("{0}", getint(reg[4]));
				// Combo index 0 means the input is read in microamps. Any other index means
				// millivolts.
				if (cmbAna1Tipo.SelectedIndex != 0)
				{
					lblTestAin1.Text = "mV";
				}
				else
				{
					lblTestAin1.Text = "uA";
				}
				if (cmbAna2Tipo.SelectedIndex != 0)
				{
					lblTestAin2.Text = "mV";
				}
				else
				{
					lblTestAin2.Text = "uA";
				}
				// The text box goes through a local because setOut and setIn take it by ref. It is
				// then stored back in the field.
				TextBox box = txtTestOut1;
				setOut(ref box, reg[6]);
				txtTestOut1 = box;
				box = txtTestOut2;
				setOut(ref box, reg[7]);
				txtTestOut2 = box;
				box = txtTestDin1;
				setIn(ref box, reg[9]);
				txtTestDin1 = box;
				box = txtTestDin2;
				setIn(ref box, reg[10]);
				txtTestDin2 = box;
				box = txtTestDin3;
				setIn(ref box, reg[11]);
				txtTestDin3 = box;
				box = txtTestDin4;
				setIn(ref box, reg[12]);
				txtTestDin4 = box;
				pBarTest.Value = 50;
				reg = mRtu.Read_Holding_Registers(15, 16);
				if (reg.Length == 0)
					rcvModbusError(null);
				// Each totalizer and counter is 32 bits, high register first. The math uses long,
				// so a high word of 65535 cannot overflow int. For example, 1 and 5 give 65541.
				txtTestTot1.Text = string.Format("{0}", reg[0] * 0x10000L + reg[1]);
				txtTestTot2.Text = string.Format("{0}", reg[2] * 0x10000L + reg[3]);
				txtTestTot3.Text = string.Format("{0}", reg[4] * 0x10000L + reg[5]);
				txtTestTot4.Text = string.Format("{0}", reg[6] * 0x10000L + reg[7]);
				txtTestCnt1.Text = string.Format("{0}", reg[8] * 0x10000L + reg[9]);
				txtTestCnt2.Text = string.Format("{0}", reg[10] * 0x10000L + reg[11]);
				txtTestCnt3.Text = string.Format("{0}", reg[12] * 0x10000L + reg[13]);
				txtTestCnt4.Text = string.Format("{0}", reg[14] * 0x10000L + reg[15]);
				pBarTest.Value = 100;
				mCom.Serial_Close();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				 Exception exception = ex;
				rcvModbusError(exception);
				try
				{
					mCom.Serial_Close();
				}
				catch (Exception ex2)
				{
					ProjectData.SetProjectError(ex2);
					 Exception exception1 = ex2;
					ProjectData.ClearProjectError();
				}
				ButtonHome_Click(null, null);
				{ ProjectData.ClearProjectError();; }
				return;
			}
			TimerTest.Start();
		}
		/// <summary>
		/// A nonzero value shows red "ON", and zero shows green "OFF".
		/// </summary>
		private void setOut(ref TextBox t, int v)
		{
			if (v != 0)
			{
				t.BackColor = Color.Red;
				t.Text = "ON";
			}
			else
			{
				t.BackColor = Color.Lime;
				t.Text = "OFF";
			}
		}
		private void setIn(ref TextBox t, int v)
		{
			if (v != 0)
			{
				t.BackColor = Color.Red;
				t.Text = "ON";
			}
			else
			{
				t.BackColor = Color.Lime;
				t.Text = "OFF";
			}
		}
		/// <summary>
		/// Each config entry is four byte-swapped registers: range start, range stop (exclusive),
		/// value offset, and status in the high byte. The result comes back through vs and vf. When
		/// ranges overlap, the last matching entry wins.
		/// </summary>
		private bool findTCPreadingStatusVal(clsTCPitem c, ref int[] tcpCfg, ref int[] tcpVal, ref bool vs, ref string vf)
		{
			bool functionReturnValue = default;
			{
                int nTcpCfg = tcpCfg.Length / 4 - 1;
				for (int i = 0; i <= nTcpCfg; i++)
				{
                    int nStart = swap16(tcpCfg[0 + i * 4]);
					int nStop = swap16(tcpCfg[1 + i * 4]);
					int nVal = swap16(tcpCfg[2 + i * 4]);
					int nSt = swap16(tcpCfg[3 + i * 4]) / 256;

					if (c.tcp_reg_addr >= nStart & c.tcp_reg_addr < nStop)
					{
						// trovato
						if (nSt != 0)
						{
							vs = true;
						}
						else
						{
							vs = false;
						}
						if (c.rs485_data_type == 0) // 0 (signed 16)
						{
							// The value offset is in bytes and is halved to index registers. The
							// 32-bit types read the next register as well; the swap types take the
							// words in reverse order.
							vf = string.Format("{0}", getint(tcpVal[nVal / 2]));
						}
						else if (c.rs485_data_type == 1) // 1 (unsigned 16)
						{
							vf = string.Format("{0}", tcpVal[nVal / 2]);
						}
						else if (c.rs485_data_type == 2) // 2 (int32)
						{
							vf = string.Format("{0}", getint32(tcpVal[nVal / 2], tcpVal[nVal / 2 + 1]));
						}
						else if (c.rs485_data_type == 3) // 3 (uint32)
						{
							vf = string.Format("{0}", getuint32(tcpVal[nVal / 2], tcpVal[nVal / 2 + 1]));
						}
						else if (c.rs485_data_type == 4) // 4 (int32 swap)
						{
							vf = string.Format("{0}", getint32(tcpVal[nVal / 2 + 1], tcpVal[nVal / 2]));
						}
						else if (c.rs485_data_type == 5) // 5 (uint32 swap)
						{
							vf = string.Format("{0}", getuint32(tcpVal[nVal / 2 + 1], tcpVal[nVal / 2]));
						}
						else if (c.rs485_data_type == 6) // 6 (float)
						{
							vf = string.Format("{0}", getFloat(ref tcpVal, nVal / 2));
						}
						else
						{ // 7 (float swap)
							vf = string.Format("{0}", getFloatSwp(ref tcpVal, nVal / 2));
						}
					}
				}
			}

			return functionReturnValue;
		}

		/// <summary>
		/// Reads nitem × bdim registers starting at reg, in chunks of at most 120. The total is
		/// rounded up to an even count. For 10 × 13 = 130 registers, it reads 120 and then 10.
		/// Returns false on the first empty reply, leaving dati partly filled.
		/// </summary>
		private bool letturaBlocchi(int reg, int nitem, int bdim, ref int[] dati)
		{
			int numLet;
			int nc;
			int ntotLet;
			int n;
			int ntot;
			int[] rd = new int[0];
			ntot = nitem * bdim;
			if (ntot % 2 != 0)
			{
				ntot += 1;
			}
			int nbl = (int)(ntot / 120L + 1);
			dati = new int[ntot];
			numLet = 0;
			nc = reg;
			var loopTo = nbl - 1;
			for (n = 0; n <= loopTo; n++)
			{
				if (numLet + 120 > ntot)
				{
					ntotLet = (int)(ntot - numLet);
				}
				else
				{
					ntotLet = 120;
				}
				rd = mRtu.Read_Holding_Registers(nc, ntotLet);
				if (rd.Length == 0)
				{
					return false;
				}
				var loopTo1 = (int)(ntotLet - 1L);
				for (int i = 0; i <= loopTo1; i++)
				{
					dati[numLet + i] = rd[i];
				}
				numLet += ntotLet;
				nc += ntotLet;
			}
			return true;
		}
		private void cmbDHCP_SelectedIndexChanged(object sender, EventArgs e)
		{
			if (cmbDHCP.SelectedIndex != 0)
			{
				setHDCP(false);
			}
			else
			{
				setHDCP(true);
			}
		}
		private void setHDCP(bool b)
		{
			lblIP.Visible = b;
			numIP1.Visible = b;
			numIP2.Visible = b;
			numIP3.Visible = b;
			numIP4.Visible = b;
			lblMASK.Visible = b;
			numMASK1.Visible = b;
			numMASK2.Visible = b;
			numMASK3.Visible = b;
			numMASK4.Visible = b;
			lblGAT.Visible = b;
			numGAT1.Visible = b;
			numGAT2.Visible = b;
			numGAT3.Visible = b;
			numGAT4.Visible = b;
			lblDotGAT1.Visible = b;
			lblDotGAT2.Visible = b;
			lblDotGAT3.Visible = b;
			lblDotIP1.Visible = b;
			lblDotIP2.Visible = b;
			lblDotIP3.Visible = b;
			lblDotMASK1.Visible = b;
			lblDotMASK2.Visible = b;
			lblDotMASK3.Visible = b;
		}
		private void cmbTCPmode1_SelectedIndexChanged(object sender, EventArgs e)
		{
			setTCP2onoff();
		}
		private void setTCP2onoff()
		{
		}
		/// <summary>
		/// Reads a name packed two characters per register, high byte first, starting at b[0]. It
		/// stops at the first zero byte or after 9 registers, which is at most 18 characters.
		/// </summary>
		private string extractNome(ref int[] b, int offset)
		{
			string s = "";
			int loopTo = 0;
			do
			{
				int v1 = b[loopTo] / 256;
				int v2 = b[loopTo] % 256;
				if (v1 != 0)
				{
					s += Conversions.ToString(Strings.Chr(v1));
				}
				else
				{
					return s;
				}
				if (v2 != 0)
				{
					s += Conversions.ToString(Strings.Chr(v2));
				}
				else
				{
					return s;
				}
				loopTo += 1;
			} while (loopTo <= 8);
			return s;
		}
		/// <summary>
		/// Clears 16 registers at offset and then packs up to 16 characters, two per register, high
		/// byte first. For example, "AB" becomes 0x4142 at b[offset]. Characters past 16 are
		/// dropped.
		/// </summary>
		private void insertNome(ref int[] b, int offset, string s)
		{
			int i;
			int j = 0;
            var loopTo = 16;
			for (i = 1; i <= loopTo; i++)
			{
				b[offset + i - 1] = 0;
			}
			var loopTo1 = 16;
			for (i = 1; i <= loopTo1; i++)
			{
				if (i <= s.Length)
				{
					if (j == 0)
					{
						// An even position sets the register's high byte. The odd position that
						// follows adds the low byte to the same register.
						b[offset] = checked((int)Strings.Asc(s[i - 1])) * 256;
					}
					else if (j % 2 == 0)
					{
						b[offset + (i - 1) / 2] = checked((int)Strings.Asc(s[i - 1])) * 256;
					}
					else
					{
						checked
						{
							ref int argretValue = ref b[offset + (i - 1) / 2];
							argretValue += (int)Strings.Asc(s[i - 1]);
						}
					}
				}
				j += 1;
			}
		}
		/// <summary>
		/// Data types 0 and 1 are 16-bit and use one register. Every other type uses two.
		/// </summary>
		private int getNregFromDataType(int dt)
		{
			int functionReturnValue;
			if (dt >= 0 & dt <= 1)
			{
				functionReturnValue = 1;
			}
			else
			{
				functionReturnValue = 2;
			}
			return functionReturnValue;
		}
		/// <summary>
		/// Swaps the two bytes of a 16-bit value. For example, 0x1234 becomes 0x3412.
		/// </summary>
		private int tcpSwap(int v)
		{
			return checked(v / 256 + v % 256 * 256);
		}
		/// <summary>
		/// These defaults are all distinct, so the check they trigger again finds no clash and
		/// stops.
		/// </summary>
		private void setPortDef()
		{
			numTCPport1.Value = new decimal(502L);
			numTCPport2.Value = new decimal(503L);
			numTCPport3.Value = new decimal(504L);
			numTCPport4.Value = new decimal(505L);
			numWebSrvPort.Value = new decimal(80L);
		}
		/// <summary>
		/// Returns true when p equals any of the four ports other than the one at pos.
		/// </summary>
		private bool usato(int p, ref int[] pp, int pos)
		{
			bool functionReturnValue;
			int i = 0;
            var loopTo = 3;
			for (i = 0; i <= loopTo; i++)
			{
				if (i != pos)
				{
					if (p == pp[i])
					{
						functionReturnValue = true;
						return functionReturnValue;
					}
				}
			}
			functionReturnValue = false;
			return functionReturnValue;
		}
		/// <summary>
		/// Setting any port from code fires ValueChanged again. enablePortCheck lets callers
		/// suppress the check while they fill the fields. On any clash, every port goes back to its
		/// defaults.
		/// </summary>
		private void checkTCPport()
		{
			if (enablePortCheck)
			{
				int[] p = new int[4];
				p[0] = Convert.ToInt32(numTCPport1.Value);
				p[1] = Convert.ToInt32(numTCPport2.Value);
				p[2] = Convert.ToInt32(numTCPport3.Value);
				p[3] = Convert.ToInt32(numTCPport4.Value);
				// Port 1 needs no call of its own, because the other three calls already compare
				// against it. The web server port is compared to all four.
				if (usato(p[1], ref p, 1) | usato(p[2], ref p, 2) | usato(p[3], ref p, 3) | decimal.Compare(numWebSrvPort.Value, p[0]) == 0 | decimal.Compare(numWebSrvPort.Value, p[1]) == 0 | decimal.Compare(numWebSrvPort.Value, p[2]) == 0 | decimal.Compare(numWebSrvPort.Value, p[3]) == 0)
				{
					setPortDef();
				}
			}
		}
		private void numTCPport1_ValueChanged(object sender, EventArgs e)
		{
			checkTCPport();
		}
		private void numTCPport2_ValueChanged(object sender, EventArgs e)
		{
			checkTCPport();
		}
		private void numTCPport3_ValueChanged(object sender, EventArgs e)
		{
			checkTCPport();
		}
		private void numTCPport4_ValueChanged(object sender, EventArgs e)
		{
			checkTCPport();
		}
		private void numTCPport5_ValueChanged(object sender, EventArgs e)
		{
			checkTCPport();
		}
		private void numTCPport6_ValueChanged(object sender, EventArgs e)
		{
			checkTCPport();
		}
		private void numTCPport7_ValueChanged(object sender, EventArgs e)
		{
			checkTCPport();
		}
		private void numTCPport8_ValueChanged(object sender, EventArgs e)
		{
			checkTCPport();
		}
		/// <summary>
		/// The Ethernet fields are shown only for the two networked module types. The ZE2AI type
		/// has no digital I/O, totalizers or counters.
		/// </summary>
		private void initStatus()
		{
			if (moduloTipo == moduloZE4DI2AI2DO)
			{
				lblTestEth1.Visible = true;
				lblTestEthIP.Visible = true;
				lblTestEthMask.Visible = true;
				lblTestEthGat.Visible = true;
				lblTestEthMac.Visible = true;
				txtTestIP.Visible = true;
				txtTestMask.Visible = true;
				txtTestGat.Visible = true;
				txtTestMAC.Visible = true;
				lblTestIn1.Visible = true;
				lblTestIn2.Visible = true;
				lblTestIn3.Visible = true;
				lblTestIn4.Visible = true;
				lblTestIn5.Visible = true;
				lblTestIn6.Visible = true;
				lblTestIn7.Visible = true;
				txtTestDin1.Visible = true;
				txtTestDin2.Visible = true;
				txtTestDin3.Visible = true;
				txtTestDin4.Visible = true;
				txtTestTot1.Visible = true;
				txtTestTot2.Visible = true;
				txtTestTot3.Visible = true;
				txtTestTot4.Visible = true;
				numTestTot1.Visible = true;
				numTestTot2.Visible = true;
				numTestTot3.Visible = true;
				numTestTot4.Visible = true;
				btnTestTot1.Visible = true;
				btnTestTot2.Visible = true;
				btnTestTot3.Visible = true;
				btnTestTot4.Visible = true;
				txtTestCnt1.Visible = true;
				txtTestCnt2.Visible = true;
				txtTestCnt3.Visible = true;
				txtTestCnt4.Visible = true;
				numTestCnt1.Visible = true;
				numTestCnt2.Visible = true;
				numTestCnt3.Visible = true;
				numTestCnt4.Visible = true;
				btnTestCnt1.Visible = true;
				btnTestCnt2.Visible = true;
				btnTestCnt3.Visible = true;
				btnTestCnt4.Visible = true;
				lblTestOut1.Visible = false;
				lblTestOut2.Visible = true;
				lblTestOut3.Visible = true;
				txtFlagOutFail.Visible = false;
				txtTestOut1.Visible = true;
				txtTestOut2.Visible = true;
				btnTestOut1.Visible = true;
				btnTestOut2.Visible = true;
			}
			else if (moduloTipo == moduloZE2AI)
			{
				lblTestEth1.Visible = true;
				lblTestEthIP.Visible = true;
				lblTestEthMask.Visible = true;
				lblTestEthGat.Visible = true;
				lblTestEthMac.Visible = true;
				txtTestIP.Visible = true;
				txtTestMask.Visible = true;
				txtTestGat.Visible = true;
				txtTestMAC.Visible = true;
				lblTestIn1.Visible = false;
				lblTestIn2.Visible = false;
				lblTestIn3.Visible = false;
				lblTestIn4.Visible = false;
				lblTestIn5.Visible = false;
				lblTestIn6.Visible = false;
				lblTestIn7.Visible = false;
				txtTestDin1.Visible = false;
				txtTestDin2.Visible = false;
				txtTestDin3.Visible = false;
				txtTestDin4.Visible = false;
				txtTestTot1.Visible = false;
				txtTestTot2.Visible = false;
				txtTestTot3.Visible = false;
				txtTestTot4.Visible = false;
				numTestTot1.Visible = false;
				numTestTot2.Visible = false;
				numTestTot3.Visible = false;
				numTestTot4.Visible = false;
				btnTestTot1.Visible = false;
				btnTestTot2.Visible = false;
				btnTestTot3.Visible = false;
				btnTestTot4.Visible = false;
				txtTestCnt1.Visible = false;
				txtTestCnt2.Visible = false;
				txtTestCnt3.Visible = false;
				txtTestCnt4.Visible = false;
				numTestCnt1.Visible = false;
				numTestCnt2.Visible = false;
				numTestCnt3.Visible = false;
				numTestCnt4.Visible = false;
				btnTestCnt1.Visible = false;
				btnTestCnt2.Visible = false;
				btnTestCnt3.Visible = false;
				btnTestCnt4.Visible = false;
				lblTestOut1.Visible = false;
				lblTestOut2.Visible = false;
				lblTestOut3.Visible = false;
				txtFlagOutFail.Visible = false;
				txtTestOut1.Visible = false;
				txtTestOut2.Visible = false;
				btnTestOut1.Visible = false;
				btnTestOut2.Visible = false;
			}
			else
			{
				lblTestEth1.Visible = false;
				lblTestEthIP.Visible = false;
				lblTestEthMask.Visible = false;
				lblTestEthGat.Visible = false;
				lblTestEthMac.Visible = false;
				txtTestIP.Visible = false;
				txtTestMask.Visible = false;
				txtTestGat.Visible = false;
				txtTestMAC.Visible = false;
				lblTestIn1.Visible = true;
				lblTestIn2.Visible = true;
				lblTestIn3.Visible = true;
				lblTestIn4.Visible = true;
				lblTestIn5.Visible = true;
				lblTestIn6.Visible = true;
				lblTestIn7.Visible = true;
				txtTestDin1.Visible = true;
				txtTestDin2.Visible = true;
				txtTestDin3.Visible = true;
				txtTestDin4.Visible = true;
				txtTestTot1.Visible = true;
				txtTestTot2.Visible = true;
				txtTestTot3.Visible = true;
				txtTestTot4.Visible = true;
				numTestTot1.Visible = true;
				numTestTot2.Visible = true;
				numTestTot3.Visible = true;
				numTestTot4.Visible = true;
				btnTestTot1.Visible = true;
				btnTestTot2.Visible = true;
				btnTestTot3.Visible = true;
				btnTestTot4.Visible = true;
				txtTestCnt1.Visible = true;
				txtTestCnt2.Visible = true;
				txtTestCnt3.Visible = true;
				txtTestCnt4.Visible = true;
				numTestCnt1.Visible = true;
				numTestCnt2.Visible = true;
				numTestCnt3.Visible = true;
				numTestCnt4.Visible = true;
				btnTestCnt1.Visible = true;
				btnTestCnt2.Visible = true;
				btnTestCnt3.Visible = true;
				btnTestCnt4.Visible = true;
				lblTestOut1.Visible = false;
				lblTestOut2.Visible = true;
				lblTestOut3.Visible = true;
				txtFlagOutFail.Visible = false;
				txtTestOut1.Visible = true;
				txtTestOut2.Visible = true;
				btnTestOut1.Visible = true;
				btnTestOut2.Visible = true;
			}
		}
		/// <summary>
		/// Same byte swap as tcpSwap, used on the config words.
		/// </summary>
		private int swap16(int v)
		{
			return checked(v / 256 + v % 256 * 256);
		}
		/// <summary>
		/// State 7 is the step nuovaTab opens after a module type is chosen.
		/// </summary>
		private void btnSelZE4DI2AI2DO_Click(object sender, EventArgs e)
		{
			moduloTipo = moduloZE4DI2AI2DO;
			stato = 7;
			btnAvanti.Enabled = false;
			btnIndietro.Enabled = true;
			nuovaTab();
		}
		private void btnSelZE2AI_Click(object sender, EventArgs e)
		{
			moduloTipo = moduloZE2AI;
			stato = 7;
			btnAvanti.Enabled = false;
			btnIndietro.Enabled = true;
			nuovaTab();
		}
		private void btnSelZ4DI2AI2DO_Click(object sender, EventArgs e)
		{
			moduloTipo = moduloZ4DI2AI2DO;
			stato = 7;
			btnAvanti.Enabled = false;
			btnIndietro.Enabled = true;
			nuovaTab();
		}

		private void btnTestTot1_Click(object sender, EventArgs e)
		{
			setTotCnt(0, Convert.ToInt64(numTestTot1.Value));
		}

		private void btnTestTot2_Click(object sender, EventArgs e)
		{
			setTotCnt(1, Convert.ToInt64(numTestTot2.Value));
		}

		private void btnTestTot3_Click(object sender, EventArgs e)
		{
			setTotCnt(2, Convert.ToInt64(numTestTot3.Value));
		}

		private void btnTestTot4_Click(object sender, EventArgs e)
		{
			setTotCnt(3, Convert.ToInt64(numTestTot4.Value));
		}

		private void btnTestCnt1_Click(object sender, EventArgs e)
		{
			setTotCnt(4, Convert.ToInt64(numTestCnt1.Value));
		}

		private void btnTestCnt2_Click(object sender, EventArgs e)
		{
			setTotCnt(5, Convert.ToInt64(numTestCnt2.Value));
		}

		private void btnTestCnt3_Click(object sender, EventArgs e)
		{
			setTotCnt(6, Convert.ToInt64(numTestCnt3.Value));
		}

		private void btnTestCnt4_Click(object sender, EventArgs e)
		{
			setTotCnt(7, Convert.ToInt64(numTestCnt4.Value));
		}

		/// <summary>
		/// Writes a preset to register 1000: the command 15 + item, then the value high word and
		/// low word. Items 0..3 are totalizers and 4..7 are counters. For example, 70000 becomes 1
		/// and 4464. Errors are swallowed after the port is closed.
		/// </summary>
		private void setTotCnt(int item, long val)
		{
			try
			{
				if (mCom.Serial_isOpen())
					mCom.Serial_Close();
				string comToUse = ricautComs[ricautIndCom];
				mCom.Serial_Open(comToUse, 38400, Parity.None, 8, StopBits.Two, 300, Handshake.None);
				mRtu.Modbus_setSerial(ref mCom);
				mRtu.nRetry = 3;
				mRtu.Address = 1;
				mRtu.Timeout = 1000;
				int[] reg = new int[3];
				reg[0] = 15 + item;
				reg[1] = checked((int)(val / 65536L));
				reg[2] = checked((int)(val % 65536L));
				mRtu.Write_Multiple_Register(1000, 3, ref reg);
				mCom.Serial_Close();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				 Exception exception = ex;
				try
				{
					mCom.Serial_Close();
				}
				catch (Exception ex2)
				{
					ProjectData.SetProjectError(ex2);
					 Exception exception1 = ex2;
					ProjectData.ClearProjectError();
				}

				{ ProjectData.ClearProjectError();; }
			}
		}
	}
}
