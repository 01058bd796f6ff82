/*
 * Writes a Petuna object graph to a file, and reads one back, in one of three formats: XML through
 * XmlSerializer, SOAP through SoapFormatter, and binary through BinaryFormatter. Each format has a
 * static write and read method that opens the file by name, runs the formatter, and closes the
 * stream in a finally block, so the handle is released even when the formatter throws. The SOAP
 * and binary readers attach the nested binder, which refuses any type outside its allow list. The
 * XML reader clears its resolver before parsing instead.
 */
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
		/// <summary>
		/// Resolves each type name found in a SOAP or binary stream. A name that cannot be
		/// resolved, or a type that fails IsAllowed, stops the whole read with a
		/// SerializationException.
		/// </summary>
		private sealed class PetunaBinder : SerializationBinder
		{
			public override System.Type BindToType(string assemblyName, string typeName)
			{
				// Type.GetType returns null for a name it cannot find, and the next check turns
				// that null into the exception.
				System.Type type = System.Type.GetType(typeName + ", " + assemblyName);
				if (type == null || !IsAllowed(type))
					throw new SerializationException("Unexpected type in wizard file: " + typeName);
				return type;
			}
			/// <summary>
			/// Recurses through array element types, Nullable arguments and generic collection
			/// arguments. For example, List&lt;Petuna&gt; passes because its one argument does,
			/// while Dictionary&lt;string, object&gt; fails because object matches no rule.
			/// </summary>
			private static bool IsAllowed(System.Type type)
			{
				if (type.IsArray)
					return IsAllowed(type.GetElementType());
				if (type.Assembly == typeof(WizardXMLBinary.Petuna).Assembly)
					return true;
				if (type.IsPrimitive || type.IsEnum || type == typeof(string) || type == typeof(decimal) ||
					type == typeof(DateTime) || type == typeof(TimeSpan) || type == typeof(Guid))
					return true;
				if (type.IsGenericType && type.GetGenericTypeDefinition() == typeof(Nullable<>))
					return IsAllowed(type.GetGenericArguments()[0]);
				if (type.Namespace == "System.Collections" || type.Namespace == "System.Collections.Generic")
				{
					// Generic collections pass only when every type argument passes, while
					// non-generic ones pass on their namespace alone.
					if (type.IsGenericType)
					{
						foreach (System.Type arg in type.GetGenericArguments())
						{
							if (!IsAllowed(arg))
								return false;
						}
					}
					return true;
				}
				return false;
			}
		}
		public static void XMLSerialize(string strFileName, WizardXMLBinary.Petuna petuna)
		{
			TextWriter writer = null;
			try
			{
				XmlSerializer xmlFormatter = new XmlSerializer(typeof(WizardXMLBinary.Petuna));
				// Creates or overwrites the file. If this constructor throws, writer stays null,
				// which the check in finally relies on.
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
			// FileMode.Open throws when the file does not exist. The stream is opened before the
			// try, so a failure here leaves nothing to close.
			FileStream stream = new FileStream(strFileName, FileMode.Open);								
			XmlTextReader reader = new XmlTextReader(stream);
			// With no resolver, external resources that the document references, such as DTDs, are
			// not fetched.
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
			// FileMode.Create truncates an existing file or makes a new one.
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
				// Every type named in the SOAP stream must pass PetunaBinder before it is created.
				soapFormatter.Binder = new PetunaBinder();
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
				// Logs the message and then rethrows with throw alone, which keeps the original
				// stack trace. Other exception types pass up without being logged.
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
				// Every type named in the binary stream must pass PetunaBinder before it is
				// created.
				binFormatter.Binder = new PetunaBinder();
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
