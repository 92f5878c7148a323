#pragma warning disable 1591

namespace Lizenzierung
{
    using System;
    using System.CodeDom.Compiler;
    using System.Security.Cryptography;
    using System.Timers;
    using System.Reflection;
    using System.Resources;

    internal class RijndaelCompat :
							   Rijndael
    {
        internal static readonly RNGCryptoServiceProvider SecureRandom = new RNGCryptoServiceProvider();

        #region -R ............................................................... Method : CreateEncryptor
        /// <summary>
        /// Creates a symmetric encryptor object using properties of the <see cref="RijndaelCompat"/>
        /// </summary>
        public override ICryptoTransform CreateEncryptor(byte[] rgbKey, byte[] rgbIV)
        {
            return CreateTransform(rgbKey, ModeValue, rgbIV, FeedbackSizeValue, 0);
        }
        #endregion

        #region -R ............................................................. Method : CreateDecryptor
        /// <summary>
        /// Creates a symmetric decryptor object using properties of the <see cref="RijndaelCompat"/>
        /// </summary>
        public override ICryptoTransform CreateDecryptor(byte[] rgbKey, byte[] rgbIV)
        {
            return CreateTransform(rgbKey, ModeValue, rgbIV, FeedbackSizeValue, 1);
        }
        #endregion

        #region -R .................................................... Method : GenerateKey
        /// <summary>
        /// Generates a random Key
        /// </summary>
        public override void GenerateKey()
        {
            KeyValue = new byte[KeySizeValue / 8];
            SecureRandom.GetBytes(KeyValue);
        }
        #endregion

        #region -R ......................................................... Method : GenerateIV
        /// <summary>
        /// Generates a random IV.
        /// </summary>
        public override void GenerateIV()
        {
            IVValue = new byte[BlockSizeValue / 8];
            SecureRandom.GetBytes(IVValue);
        }
        #endregion

        #region -U ......................................... Method : (private) CreateTransform
        // Creates a RijndaelManagedTransform through its non-public constructor,
        // applying the given settings to initialize it.

        private ICryptoTransform CreateTransform(byte[] rgbKey, CipherMode mode, byte[] rgbIV, int feedbackSize, int direction)
        {
            // If the user hasn't supplied a value for the key parameter, generate one randomly
            if(rgbKey == null)
            {
                // If the key doesn't exist yet, generate one
                rgbKey = new byte[KeySizeValue / 8];
                SecureRandom.GetBytes(rgbKey);
            }

            // One the user hasn't supplied a value for the IV parameter, generate one randomly
            if(mode != CipherMode.ECB && rgbIV == null)
            {
                // if the IV doesn't exist yet (and we need one), generate one
                rgbIV = new byte[BlockSizeValue / 8];
                SecureRandom.GetBytes(rgbIV);
            }

            // Get the System.Security.Cryptography.RijndaelManagedTransform type
            Type transformType = typeof(RijndaelManagedTransform);

            // we get all the non-public constructors of the type
            ConstructorInfo[] constructors = transformType.GetConstructors(BindingFlags.Instance | BindingFlags.NonPublic);
            foreach(ConstructorInfo constructor in constructors)
            {
                // and for each constructor, we check the parameter info
                ParameterInfo[] parameters = constructor.GetParameters();
                if(parameters != null && parameters.Length == 7 &&
                    parameters [0].ParameterType == typeof(byte[]) &&
                    parameters [1].ParameterType == typeof(CipherMode) &&
                    parameters [2].ParameterType == typeof(byte[]) &&
                    parameters [3].ParameterType == typeof(int) &&
                    parameters [4].ParameterType == typeof(int) &&
                    parameters [5].ParameterType == typeof(PaddingMode) &&
                    parameters [6].ParameterType.Name == "RijndaelManagedTransformMode")
                {
                    // if we find a constructor with the right combination of parameters, then we need
                    // to invoke that constructor to generate our encryption/decryption instance
                    return constructor.Invoke(new object [7]
                    {
                        rgbKey, mode, rgbIV, BlockSizeValue, (int)feedbackSize, PaddingValue, (int)direction
                    }) as ICryptoTransform;
                }
            }

            // To be extra cautious, we throw an exception if we couldn't find the constructor
            throw new NotSupportedException();
        }
        #endregion
    }
}

#pragma warning restore 1591
