using System;
using System.IO;
using System.Xml;
using System.Xml.Serialization;
using System.Runtime.Serialization;
using System.Runtime.Serialization.Formatters.Binary;
using System.Runtime.Serialization.Formatters.Soap;
using WizardXMLBinary;

namespace WizardSerializer
{
	public class Serializer
	{
		public static void XMLSerialize(string strFileName, WizardXMLBinary.Petuna petuna)
		{
			TextWriter writer = null;
			try
			{
				XmlSerializer xmlFormatter = new XmlSerializer(typeof(WizardXMLBinary.Petuna));
				writer = new StreamWriter(strFileName);
				xmlFormatter.Serialize(writer,petuna);				
			}
			catch(SerializationException e)
			{				
				throw e;
			}
			catch(Exception e)
			{
				throw e;
			}
			finally
			{
				if (writer != null)
					writer.Close();
			}
		}
		public static WizardXMLBinary.Petuna XMLDeserialize(string strFileName)
		{
			WizardXMLBinary.Petuna petuna = null;						
			FileStream stream = new FileStream(strFileName, FileMode.Open);								
			XmlTextReader reader = new XmlTextReader(stream);
			reader.XmlResolver = null;
			try
			{				
				XmlSerializer xmlFormatter = new XmlSerializer(typeof(WizardXMLBinary.Petuna));						
				petuna = (WizardXMLBinary.Petuna)xmlFormatter.Deserialize(reader);																	
			}
			catch(SerializationException e)
			{				
				throw e;
			}
			catch(Exception e)
			{
				throw e;
			}
			finally
			{
				reader.Close();
				stream.Close();
			}
			return petuna;
		}
		public static void SoapSerialize(string strFileName, WizardXMLBinary.Petuna petuna)
		{
			Stream stream = new FileStream(strFileName,FileMode.Create);
			SoapFormatter soapFormatter = new SoapFormatter();
			try
			{
				soapFormatter.Serialize(stream,petuna);
			}
			catch(SerializationException e)
			{				
				throw e;
			}
			catch(Exception e)
			{				
				throw e;
			}
			finally
			{				
				stream.Close();
			}
		}

		public static WizardXMLBinary.Petuna SoapDeserialize(string strFileName)
		{
			WizardXMLBinary.Petuna petuna = null;			
			FileStream stream= new FileStream(strFileName,FileMode.Open);			
			try
			{				
				SoapFormatter soapFormatter = new SoapFormatter();
				petuna = (WizardXMLBinary.Petuna)soapFormatter.Deserialize(stream);					
			}
			catch(SerializationException e)
			{				
				throw e;
			}
			catch(Exception e)
			{				
				throw e;
			}
			finally
			{				
				stream.Close();
			}
			return petuna;
		}
		public static void BinarySerialize(string strFileName, WizardXMLBinary.Petuna petuna)
		{
			Stream stream = new FileStream(strFileName,FileMode.Create);
			BinaryFormatter binFormatter = new BinaryFormatter();
			try
			{
				binFormatter.Serialize(stream,petuna);
			}
			catch (SerializationException e)
			{
				Console.WriteLine("Failed to serialize. Reason: " + e.Message);
				throw;
			}
			finally
			{				
				stream.Close();
			}
		}
		public static WizardXMLBinary.Petuna BinaryDeserialize(string strFileName)
		{
			WizardXMLBinary.Petuna petuna = null;			
			FileStream stream= new FileStream(strFileName,FileMode.Open);				
			try
			{				
				BinaryFormatter binFormatter = new BinaryFormatter();
				petuna = (WizardXMLBinary.Petuna)binFormatter.Deserialize(stream);								
			}
			catch (SerializationException e)
			{				
				throw e;
			}
			catch(Exception e)
			{				
				throw e;
			}
			finally
			{				
				stream.Close();
			}			
			return petuna;
		}
	}
}
