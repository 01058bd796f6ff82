/*
 * Copies parsed XML control values into per-member records of one account entry in
 * petuna.AcctType, and clears duplicate mailing copies from those records. Each Set method
 * receives the account index loc, a list of cXMLObject items and a member number. Member 0 goes to
 * slot 0 and members 2 to 4 go to slots 1 to 3. For that slot the method calls
 * CheckForOutsideAsset or CheckForMail, stamps MemberID and MemberIDSpecified, and then routes
 * every item by its CtrlTagName to one property, storing ElementData as text or parsing it with
 * Convert.ToBoolean. The removal methods find accounts by AccountID and call RemoveDuplicateCopy
 * on slots of their Mails array.
 */
using System;

namespace WizardClassCreator {
	public partial class ClassCreator {
		/// <summary>
		/// Fills one asset entry per item in the slot's Assets. The entry is chosen by the index
		/// that AddAssetType returns for the item's AttrData. A member value outside 0, 2, 3 and 4,
		/// such as 1, matches no case, and the items are skipped.
		/// </summary>
		private void SetAssets( int loc, System.Collections.ArrayList ary, int member ) {
			int i = 0;
			int asset = 0;

			// The slot set-up and MemberID stamping are repeated for every item, so an empty list
			// leaves the slot untouched, and a list whose tags all go unmatched still stamps
			// MemberID.
			foreach ( XMLTypes.cXMLObject obj in ary ) {
				switch ( member ) {
					case 0:
						// For member 0 the member number doubles as the slot index, and this call
						// runs before any access to OutsideAssets at that index.
						this.petuna.AcctType[ loc ].CheckForOutsideAsset( member );
						this.petuna.AcctType[ loc ].OutsideAssets[ member ].MemberID = member;
						this.petuna.AcctType[ loc ].OutsideAssets[ member ].MemberIDSpecified = true;
						// Every item calls AddAssetType with its own AttrData, so items that carry
						// different attribute data write into the entries whose indices the call
						// returns.
						asset = this.petuna.AcctType[ loc ].OutsideAssets[ member ].Assets.AddAssetType( obj.AttrData );
						// Tags other than the five below are ignored, and the asset index obtained
						// above is not used for them.
						switch ( obj.CtrlTagName ) {
							case "IsAsset":
								// Convert.ToBoolean accepts "True" or "False" in any letter case,
								// and any other non-null text throws a FormatException that ends
								// the whole loop.
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].Assets.Asset[ asset ].IsAsset = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "Where":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].Assets.Asset[ asset ].Where = obj.ElementData;
								break;
							case "Amount":
								// Amount is kept as the raw element text, so no numeric parsing or
								// validation happens here.
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].Assets.Asset[ asset ].Amount = obj.ElementData;
								break;
							case "Name":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].Assets.Asset[ asset ].Name = obj.ElementData;
								break;
							case "Description":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].Assets.Asset[ asset ].Description = obj.ElementData;
								break;
						}
						break;
					case 2:
					case 3:
					case 4:
						// Shifts the member number down by one to get the slot, for example member
						// 3 goes to slot 2; Convert.ToInt32 returns the int unchanged.
						i = System.Convert.ToInt32( member ) - 1;
						this.petuna.AcctType[ loc ].CheckForOutsideAsset( i );
						// MemberID records the original member number, 3 in the example above, not
						// the slot index 2.
						this.petuna.AcctType[ loc ].OutsideAssets[ i ].MemberID = member;
						this.petuna.AcctType[ loc ].OutsideAssets[ i ].MemberIDSpecified = true;
						// Same per-item asset lookup as the member 0 branch, applied to slot i.
						asset = this.petuna.AcctType[ loc ].OutsideAssets[ i ].Assets.AddAssetType( obj.AttrData );
						switch ( obj.CtrlTagName ) {
							case "IsAsset":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].Assets.Asset[ asset ].IsAsset = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "Where":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].Assets.Asset[ asset ].Where = obj.ElementData;
								break;
							case "Amount":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].Assets.Asset[ asset ].Amount = obj.ElementData;
								break;
							case "Name":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].Assets.Asset[ asset ].Name = obj.ElementData;
								break;
							case "Description":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].Assets.Asset[ asset ].Description = obj.ElementData;
								break;
						}
						break;
				}
			}
		}

		/// <summary>
		/// Writes the FutureIncome fields of the slot's Assets, using the same member-to-slot
		/// mapping as SetAssets; unlike SetAssets, all items write to the one FutureIncome object,
		/// so a later item with the same tag overwrites an earlier one.
		/// </summary>
		private void SetFutureIncome( int loc, System.Collections.ArrayList ary, int member ) {
			int i = 0;

			foreach ( XMLTypes.cXMLObject obj in ary ) {
				switch ( member ) {
					case 0:
						this.petuna.AcctType[ loc ].CheckForOutsideAsset( member );
						this.petuna.AcctType[ loc ].OutsideAssets[ member ].MemberID = member;
						this.petuna.AcctType[ loc ].OutsideAssets[ member ].MemberIDSpecified = true;
						switch ( obj.CtrlTagName ) {
							case "IsFutureIncome":
								// A value that Convert.ToBoolean cannot parse throws and stops
								// processing of the remaining items.
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].Assets.FutureIncome.IsFutureIncome = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "Source":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].Assets.FutureIncome.Source = obj.ElementData;
								break;
							case "Amount":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].Assets.FutureIncome.Amount = obj.ElementData;
								break;
						}
						break;
					case 2:
					case 3:
					case 4:
						// Members 2, 3 and 4 land in slots 1, 2 and 3.
						i = System.Convert.ToInt32( member ) - 1;
						this.petuna.AcctType[ loc ].CheckForOutsideAsset( i );
						this.petuna.AcctType[ loc ].OutsideAssets[ i ].MemberID = member;
						this.petuna.AcctType[ loc ].OutsideAssets[ i ].MemberIDSpecified = true;
						switch ( obj.CtrlTagName ) {
							case "IsFutureIncome":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].Assets.FutureIncome.IsFutureIncome = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "Source":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].Assets.FutureIncome.Source = obj.ElementData;
								break;
							case "Amount":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].Assets.FutureIncome.Amount = obj.ElementData;
								break;
						}
						break;
				}
			}
		}

		/// <summary>
		/// Sets the bank flags and text of BankInsurance.BankInformation for one member slot, one
		/// tag per item. Unknown tags are skipped, and each flag is parsed independently, so
		/// several flags can be true at once.
		/// </summary>
		private void SetBankInformation( int loc, System.Collections.ArrayList ary, int member ) {
			int i = 0;

			foreach ( XMLTypes.cXMLObject obj in ary ) {
				switch ( member ) {
					case 0:
						this.petuna.AcctType[ loc ].CheckForOutsideAsset( member );
						this.petuna.AcctType[ loc ].OutsideAssets[ member ].MemberID = member;
						this.petuna.AcctType[ loc ].OutsideAssets[ member ].MemberIDSpecified = true;
						// Every Is flag is parsed from ElementData, while BankName and Description
						// are stored as given.
						switch ( obj.CtrlTagName ) {
							case "BankName":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].BankInsurance.BankInformation.BankName = obj.ElementData;
								break;
							case "IsChecking":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].BankInsurance.BankInformation.IsChecking = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "IsCD":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].BankInsurance.BankInformation.IsCD = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "IsTrust":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].BankInsurance.BankInformation.IsTrust = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "IsSavings":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].BankInsurance.BankInformation.IsSavings = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "IsMoneyMarket":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].BankInsurance.BankInformation.IsMoneyMarket = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "IsOnlineBanking":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].BankInsurance.BankInformation.IsOnlineBanking = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "IsOther":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].BankInsurance.BankInformation.IsOther = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "Description":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].BankInsurance.BankInformation.Description = obj.ElementData;
								break;
						}
						break;
					case 2:
					case 3:
					case 4:
						// Slot mapping matches the other Set methods, so member 4 writes to
						// OutsideAssets[3].
						i = System.Convert.ToInt32( member ) - 1;
						this.petuna.AcctType[ loc ].CheckForOutsideAsset( i );
						this.petuna.AcctType[ loc ].OutsideAssets[ i ].MemberID = member;
						this.petuna.AcctType[ loc ].OutsideAssets[ i ].MemberIDSpecified = true;
						switch ( obj.CtrlTagName ) {
							case "BankName":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].BankInsurance.BankInformation.BankName = obj.ElementData;
								break;
							case "IsChecking":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].BankInsurance.BankInformation.IsChecking = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "IsCD":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].BankInsurance.BankInformation.IsCD = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "IsTrust":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].BankInsurance.BankInformation.IsTrust = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "IsSavings":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].BankInsurance.BankInformation.IsSavings = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "IsMoneyMarket":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].BankInsurance.BankInformation.IsMoneyMarket = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "IsOnlineBanking":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].BankInsurance.BankInformation.IsOnlineBanking = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "IsOther":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].BankInsurance.BankInformation.IsOther = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "Description":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].BankInsurance.BankInformation.Description = obj.ElementData;
								break;
						}
						break;
				}
			}
		}

		/// <summary>
		/// Maps insurance tags onto BankInsurance.InsuranceTypes, including its nested Disability
		/// and InsuranceOther objects, for the slot chosen from member.
		/// </summary>
		private void SetInsuranceTypes( int loc, System.Collections.ArrayList ary, int member ) {
			int i = 0;

			foreach ( XMLTypes.cXMLObject obj in ary ) {
				switch ( member ) {
					case 0:
						this.petuna.AcctType[ loc ].CheckForOutsideAsset( member );
						this.petuna.AcctType[ loc ].OutsideAssets[ member ].MemberID = member;
						this.petuna.AcctType[ loc ].OutsideAssets[ member ].MemberIDSpecified = true;
						// Life, LongTermCare and IsSecondToDie are plain flags on InsuranceTypes,
						// while the Disability and InsuranceOther tags each pair a flag with a
						// text field for whom and amount.
						switch ( obj.CtrlTagName ) {
							case "Life":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].BankInsurance.InsuranceTypes.Life = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "LongTermCare":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].BankInsurance.InsuranceTypes.LongTermCare = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "IsDisability":
								// The flag and its text fields come from separate items, so each
								// is set only if its tag appears in the list.
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].BankInsurance.InsuranceTypes.Disability.IsDisability = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "DisabilityWithWhom":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].BankInsurance.InsuranceTypes.Disability.DisabilityWithWhom = obj.ElementData;
								break;
							case "DisabilityAmount":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].BankInsurance.InsuranceTypes.Disability.DisabilityAmount = obj.ElementData;
								break;
							case "IsInsuranceOther":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].BankInsurance.InsuranceTypes.InsuranceOther.IsInsuranceOther = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "InsuranceOtherWithWhom":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].BankInsurance.InsuranceTypes.InsuranceOther.InsuranceOtherWithWhom = obj.ElementData;
								break;
							case "InsuranceOtherAmount":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].BankInsurance.InsuranceTypes.InsuranceOther.InsuranceOtherAmount = obj.ElementData;
								break;
							case "IsSecondToDie":
								this.petuna.AcctType[ loc ].OutsideAssets[ member ].BankInsurance.InsuranceTypes.IsSecondToDie = System.Convert.ToBoolean( obj.ElementData );
								break;
						}
						break;
					case 2:
					case 3:
					case 4:
						// The member 2, 3 and 4 branch applies the same tag routing to slot member
						// - 1.
						i = System.Convert.ToInt32( member ) - 1;
						this.petuna.AcctType[ loc ].CheckForOutsideAsset( i );
						this.petuna.AcctType[ loc ].OutsideAssets[ i ].MemberID = member;
						this.petuna.AcctType[ loc ].OutsideAssets[ i ].MemberIDSpecified = true;
						switch ( obj.CtrlTagName ) {
							case "Life":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].BankInsurance.InsuranceTypes.Life = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "LongTermCare":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].BankInsurance.InsuranceTypes.LongTermCare = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "IsDisability":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].BankInsurance.InsuranceTypes.Disability.IsDisability = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "DisabilityWithWhom":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].BankInsurance.InsuranceTypes.Disability.DisabilityWithWhom = obj.ElementData;
								break;
							case "DisabilityAmount":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].BankInsurance.InsuranceTypes.Disability.DisabilityAmount = obj.ElementData;
								break;
							case "IsInsuranceOther":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].BankInsurance.InsuranceTypes.InsuranceOther.IsInsuranceOther = System.Convert.ToBoolean( obj.ElementData );
								break;
							case "InsuranceOtherWithWhom":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].BankInsurance.InsuranceTypes.InsuranceOther.InsuranceOtherWithWhom = obj.ElementData;
								break;
							case "InsuranceOtherAmount":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].BankInsurance.InsuranceTypes.InsuranceOther.InsuranceOtherAmount = obj.ElementData;
								break;
							case "IsSecondToDie":
								this.petuna.AcctType[ loc ].OutsideAssets[ i ].BankInsurance.InsuranceTypes.IsSecondToDie = System.Convert.ToBoolean( obj.ElementData );
								break;
						}
						break;
				}
			}
		}

		/// <summary>
		/// Fills the TemporaryAddress of a Mails slot rather than OutsideAssets, using CheckForMail
		/// and the same slot mapping, so the mail slot of member 3 is Mails[2].
		/// </summary>
		private void SetTemporaryAddress( int loc, System.Collections.ArrayList ary, int member ) {
			int i = 0;

			foreach ( XMLTypes.cXMLObject obj in ary ) {
				switch ( member ) {
					case 0:
						// Member 0 uses the literal 0 for the slot and MemberID, which equals
						// member in this branch.
						this.petuna.AcctType[ loc ].CheckForMail( 0 );
						this.petuna.AcctType[ loc ].Mails[ 0 ].MemberID = 0;
						this.petuna.AcctType[ loc ].Mails[ 0 ].MemberIDSpecified = true;
						switch ( obj.CtrlTagName ) {
							case "BeginDate":
								this.petuna.AcctType[ loc ].Mails[ 0 ].TemporaryAddress.BeginDate = obj.ElementData;
								break;
							case "EndDate":
								this.petuna.AcctType[ loc ].Mails[ 0 ].TemporaryAddress.EndDate = obj.ElementData;
								break;
							case "Addr1":
								this.petuna.AcctType[ loc ].Mails[ 0 ].TemporaryAddress.Address.Addr1 = obj.ElementData;
								break;
							case "Addr2":
								this.petuna.AcctType[ loc ].Mails[ 0 ].TemporaryAddress.Address.Addr2 = obj.ElementData;
								break;
							case "City":
								this.petuna.AcctType[ loc ].Mails[ 0 ].TemporaryAddress.Address.City = obj.ElementData;
								break;
							case "StateCountry":
								this.petuna.AcctType[ loc ].Mails[ 0 ].TemporaryAddress.Address.StateCountry = obj.ElementData;
								break;
							case "ZipCode":
								this.petuna.AcctType[ loc ].Mails[ 0 ].TemporaryAddress.Address.ZipCode = obj.ElementData;
								break;
							case "Apt":
								this.petuna.AcctType[ loc ].Mails[ 0 ].TemporaryAddress.Address.Apt = obj.ElementData;
								break;
							case "Frequency":
								this.petuna.AcctType[ loc ].Mails[ 0 ].TemporaryAddress.Frequency = obj.ElementData;
								break;
							case "Send1099":
								// Send1099 is the only field parsed as a boolean; the dates,
								// address parts and Frequency are stored as the raw element text.
								this.petuna.AcctType[ loc ].Mails[ 0 ].TemporaryAddress.Send1099 = System.Convert.ToBoolean( obj.ElementData );
								break;
						}
						break;
					case 2:
					case 3:
					case 4:
						// Subtracts directly without Convert, giving the same slot as the other
						// methods.
						i = member - 1;
						this.petuna.AcctType[ loc ].CheckForMail( i );
						// i + 1 gives back the original member number, so MemberID matches what
						// the other Set methods store.
						this.petuna.AcctType[ loc ].Mails[ i ].MemberID = i + 1;
						this.petuna.AcctType[ loc ].Mails[ i ].MemberIDSpecified = true;
						switch ( obj.CtrlTagName ) {
							case "BeginDate":
								this.petuna.AcctType[ loc ].Mails[ i ].TemporaryAddress.BeginDate = obj.ElementData;
								break;
							case "EndDate":
								this.petuna.AcctType[ loc ].Mails[ i ].TemporaryAddress.EndDate = obj.ElementData;
								break;
							case "Addr1":
								this.petuna.AcctType[ loc ].Mails[ i ].TemporaryAddress.Address.Addr1 = obj.ElementData;
								break;
							case "Addr2":
								this.petuna.AcctType[ loc ].Mails[ i ].TemporaryAddress.Address.Addr2 = obj.ElementData;
								break;
							case "City":
								this.petuna.AcctType[ loc ].Mails[ i ].TemporaryAddress.Address.City = obj.ElementData;
								break;
							case "StateCountry":
								this.petuna.AcctType[ loc ].Mails[ i ].TemporaryAddress.Address.StateCountry = obj.ElementData;
								break;
							case "ZipCode":
								this.petuna.AcctType[ loc ].Mails[ i ].TemporaryAddress.Address.ZipCode = obj.ElementData;
								break;
							case "Apt":
								this.petuna.AcctType[ loc ].Mails[ i ].TemporaryAddress.Address.Apt = obj.ElementData;
								break;
							case "Frequency":
								this.petuna.AcctType[ loc ].Mails[ i ].TemporaryAddress.Frequency = obj.ElementData;
								break;
							case "Send1099":
								this.petuna.AcctType[ loc ].Mails[ i ].TemporaryAddress.Send1099 = System.Convert.ToBoolean( obj.ElementData );
								break;
						}
						break;
				}
			}
		}

		/// <summary>
		/// Clears the duplicate copies in every Mails slot of the first account whose AccountID
		/// matches.
		/// </summary>
		public void RemoveAllDuplicateCopies( string AccountNumber, string AccountID ) {
			// Scans accounts in order and stops after the first match.
			for ( int i = 0; i < this.petuna.AcctType.Length; i++ ) {
				if ( this.petuna.AcctType[ i ].AccountID == AccountID ) {
					for ( int j = 0; j < this.petuna.AcctType[ i ].Mails.Length; j++ ) {
						if ( this.petuna.AcctType[ i ].Mails[ j ].DuplicateCopies != null ) {
							// The loop bound is read once, when l is set, so calls that shrink
							// DuplicateCopies do not change how many calls are made; indices are
							// visited from high to low, ending at 0.
							for ( int l = this.petuna.AcctType[ i ].Mails[ j ].DuplicateCopies.Length; l >= 0 ; l-- )
								this.petuna.AcctType[ i ].Mails[ j ].RemoveDuplicateCopy( l );
						}
					}
					// Later accounts with the same AccountID are left unchanged.
					break;  //exit the for loop
				}
			}
		}

		/// <summary>
		/// Clears duplicate copies for a single member's mailing slot. The Length check keeps
		/// Mails[slot] in range.
		/// </summary>
		public void RemoveAllDuplicateCopies( string AccountNumber, string AccountID, int member ) {
			// Members 2 to 4 sit in slots 1 to 3, where SetDuplicateCopies stores them.
			int slot = member == 0 ? 0 : member - 1;
			// Searches accounts in order for one with the AccountID that has a Mails slot for this
			// member; member 1 maps to slot 0 as well as member 0.
			for ( int i = 0; i < this.petuna.AcctType.Length; i++ ) {
				// Testing Length before indexing Mails[slot] lets an account with fewer slots be
				// passed over instead of throwing.
				if ( this.petuna.AcctType[ i ].AccountID == AccountID &&
					this.petuna.AcctType[ i ].Mails.Length > slot ) {
					if ( this.petuna.AcctType[ i ].Mails[ slot ].DuplicateCopies != null ) {
						// As in the overload above, the start index is read once and the calls run
						// downward to 0.
						for ( int j = this.petuna.AcctType[ i ].Mails[ slot ].DuplicateCopies.Length; j >= 0 ; j-- )
							this.petuna.AcctType[ i ].Mails[ slot ].RemoveDuplicateCopy( j );
						// The search stops only after a clear, so a matching account whose slot
						// has null DuplicateCopies lets the loop go on to later accounts with the
						// same AccountID.
						break;  //exit the for loop
					}
				}
			}
		}

		/// <summary>
		/// Removes one duplicate copy by index from every account whose AccountID matches, since
		/// the loop has no break.
		/// </summary>
		public void RemoveDuplicateCopy( string AccountNumber, string AccountID, int member, int copy ) {
			for ( int i = 0; i < this.petuna.AcctType.Length; i++ ) {
				if ( this.petuna.AcctType[ i ].AccountID == AccountID ) {
					// Here member indexes Mails with no mapping, so the caller passes the slot
					// position, for example 2 for member 3, and copy is passed straight to
					// RemoveDuplicateCopy.
					this.petuna.AcctType[ i ].Mails[ member ].RemoveDuplicateCopy( copy );
				}
			}
		}
	}
}
