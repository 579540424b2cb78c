/*
 * Backs a page with four checkboxes mapped onto five model flags. Assessment and Nutrition
 * together are stored as the single flag OBVETRABoth3, with OBVETRAAssessment3 and
 * OBVETRANutrition3 cleared. The two setters move the state between these three flags, and each
 * getter treats Both3 as checked. Exercise and Office map straight to their own flags.
 */
namespace QuasaTo
{
    public class OBVETRAPageViewModel : WizardPageViewModelBase
    {
        private WizardModel _wizardModel;

        public OBVETRAPageViewModel(WizardModel wizardModel)
              : base(wizardModel)
        {
            _wizardModel = wizardModel;
        }

        public override string DisplayName
        {
            get { return "Display Name"; }
        }

        internal override bool IsValid()
        {
            // Valid when any of the five flags is set. Both3 is included because a combined
            // selection leaves the two single flags clear.
            return _wizardModel.OBVETRAExercise6 | _wizardModel.OBVETRABoth3 | _wizardModel.OBVETRAAssessment3 
                | _wizardModel.OBVETRANutrition3 | _wizardModel.OBVETRAOffice1;
        }

        public string InstallTitle
        {
            get { return _wizardModel.InstallTitle; }
        }

        public bool ExerciseIsChecked
        {
            get { return _wizardModel.OBVETRAExercise6; }
            set
            {
                _wizardModel.OBVETRAExercise6 = value;
                this.OnPropertyChanged("ExerciseIsChecked");
            }
        }

        /// <summary>
        /// The getter reports checked for either the single Assessment flag or the combined Both3
        /// flag.
        /// </summary>
        public bool AssessmentIsChecked
        {
            get
            {
                return (_wizardModel.OBVETRAAssessment3 || _wizardModel.OBVETRABoth3);
            }
            set
            {
                // Example of checking: Nutrition3 is true, so Both3 becomes true and Nutrition3
                // false, and both checkboxes still read true through Both3. With Nutrition off,
                // only Assessment3 is set.
                if (value)
                {
                    if (_wizardModel.OBVETRANutrition3)
                    {
                        _wizardModel.OBVETRABoth3 = value;
                        _wizardModel.OBVETRANutrition3 = false;
                    }
                    else
                    {
                        _wizardModel.OBVETRAAssessment3 = value;
                    }
                }
                else // unchecking either assessment or both
                {
                    // Unchecking from the combined state splits it back out: Both3 becomes false,
                    // Nutrition3 true, and Assessment3 false, so Nutrition stays checked.
                    if (_wizardModel.OBVETRABoth3)
                    {
                        _wizardModel.OBVETRABoth3 = false;
                        _wizardModel.OBVETRANutrition3 = true;
                        _wizardModel.OBVETRAAssessment3 = value;
                    }
                    else
                    {
                        _wizardModel.OBVETRAAssessment3 = value;
                    }
                }
                // Only this property's notification is raised. The other checkbox's getter returns
                // the same value before and after, since Both3 stands in for the flag that was
                // cleared.
                this.OnPropertyChanged("AssessmentIsChecked");
            }
        }

        /// <summary>
        /// This mirrors AssessmentIsChecked with the two roles swapped.
        /// </summary>
        public bool NutritionIsChecked
        {
            get
            {
                return (_wizardModel.OBVETRANutrition3 || _wizardModel.OBVETRABoth3);
            }            
            set
            {
                if (value)
                {
                    // If Assessment is already on, checking Nutrition merges them into Both3 and
                    // clears Assessment3.
                    if (_wizardModel.OBVETRAAssessment3)
                    {
                        _wizardModel.OBVETRABoth3 = value;
                        _wizardModel.OBVETRAAssessment3 = false;
                    }
                    else
                    {
                        _wizardModel.OBVETRANutrition3 = value;
                    }
                }
                else // unchecking either nutrition or both
                {
                    // Uncheck from the combined state: Both3 is cleared and Assessment3 is
                    // restored, so the Assessment checkbox stays checked.
                    if (_wizardModel.OBVETRABoth3)
                    {
                        _wizardModel.OBVETRABoth3 = false;
                        _wizardModel.OBVETRAAssessment3 = true;
                        _wizardModel.OBVETRANutrition3 = value;
                    }
                    else
                    {
                        _wizardModel.OBVETRANutrition3 = value;
                    }
                }
                this.OnPropertyChanged("NutritionIsChecked");
            }
        }

        public bool OfficeIsChecked
        {
            get { return _wizardModel.OBVETRAOffice1; }
            set
            {
                _wizardModel.OBVETRAOffice1 = value;
                this.OnPropertyChanged("OfficeIsChecked");
            }
        }

    }
}
