Partial Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'DataColumn5718
        '
        Me.DataColumn5718 = New System.Data.DataColumn
        '
        'DataColumn5719
        '
        Me.DataColumn5719 = New System.Data.DataColumn
        '
        'DataColumn5720
        '
        Me.DataColumn5720 = New System.Data.DataColumn
        '
        'DataColumn5721
        '
        Me.DataColumn5721 = New System.Data.DataColumn
        '
        'DataColumn5722
        '
        Me.DataColumn5722 = New System.Data.DataColumn
        '
        'DataColumn5723
        '
        Me.DataColumn5723 = New System.Data.DataColumn
        '
        'DataColumn5724
        '
        Me.DataColumn5724 = New System.Data.DataColumn
        '
        'DataColumn5725
        '
        Me.DataColumn5725 = New System.Data.DataColumn
        '
        'DataColumn5726
        '
        Me.DataColumn5726 = New System.Data.DataColumn
        '
        'DataColumn5727
        '
        Me.DataColumn5727 = New System.Data.DataColumn
        '
        'DataColumn5728
        '
        Me.DataColumn5728 = New System.Data.DataColumn
        '
        'DataColumn5729
        '
        Me.DataColumn5729 = New System.Data.DataColumn
        '
        'DataColumn5730
        '
        Me.DataColumn5730 = New System.Data.DataColumn
        '
        'DataColumn5731
        '
        Me.DataColumn5731 = New System.Data.DataColumn
        '
        'DataColumn5732
        '
        Me.DataColumn5732 = New System.Data.DataColumn
        '
        'DataColumn5733
        '
        Me.DataColumn5733 = New System.Data.DataColumn
        '
        'DataColumn5734
        '
        Me.DataColumn5734 = New System.Data.DataColumn
        '
        'DataColumn5735
        '
        Me.DataColumn5735 = New System.Data.DataColumn
        '
        'DataColumn5736
        '
        Me.DataColumn5736 = New System.Data.DataColumn
        '
        'DataColumn5737
        '
        Me.DataColumn5737 = New System.Data.DataColumn
        '
        'TableFormationListPlayer_2014
        '
        Me.TableFormationListPlayer_2014 = New System.Data.DataTable
        '
        'DataColumn5738
        '
        Me.DataColumn5738 = New System.Data.DataColumn
        '
        'DataColumn5739
        '
        Me.DataColumn5739 = New System.Data.DataColumn
        '
        'DataColumn5740
        '
        Me.DataColumn5740 = New System.Data.DataColumn
        '
        'DataColumn5741
        '
        Me.DataColumn5741 = New System.Data.DataColumn
        '
        'Table_Nationalites_2014
        '
        Me.Table_Nationalites_2014 = New System.Data.DataTable
        '
        'DataColumn5742
        '
        Me.DataColumn5742 = New System.Data.DataColumn
        '
        'DataColumn5743
        '
        Me.DataColumn5743 = New System.Data.DataColumn
        '
        'DataColumn5744
        '
        Me.DataColumn5744 = New System.Data.DataColumn
        '
        'DataColumn5745
        '
        Me.DataColumn5745 = New System.Data.DataColumn
        '
        'DataColumn5746
        '
        Me.DataColumn5746 = New System.Data.DataColumn
        '
        'DataColumn5747
        '
        Me.DataColumn5747 = New System.Data.DataColumn
        '
        'DataColumn5748
        '
        Me.DataColumn5748 = New System.Data.DataColumn
        '
        'DataColumn5749
        '
        Me.DataColumn5749 = New System.Data.DataColumn
        '
        'DataColumn5750
        '
        Me.DataColumn5750 = New System.Data.DataColumn
        '
        'DataColumn5751
        '
        Me.DataColumn5751 = New System.Data.DataColumn
        '
        'DataColumn5752
        '
        Me.DataColumn5752 = New System.Data.DataColumn
        '
        'DataColumn5753
        '
        Me.DataColumn5753 = New System.Data.DataColumn
        '
        'DataColumn5754
        '
        Me.DataColumn5754 = New System.Data.DataColumn
        '
        'DataColumn5755
        '
        Me.DataColumn5755 = New System.Data.DataColumn
        '
        'DataColumn5756
        '
        Me.DataColumn5756 = New System.Data.DataColumn
        '
        'DataColumn5757
        '
        Me.DataColumn5757 = New System.Data.DataColumn
        '
        'DataColumn5758
        '
        Me.DataColumn5758 = New System.Data.DataColumn
        '
        'DataColumn5759
        '
        Me.DataColumn5759 = New System.Data.DataColumn
        '
        'DataColumn5760
        '
        Me.DataColumn5760 = New System.Data.DataColumn
        '
        'DataColumn5761
        '
        Me.DataColumn5761 = New System.Data.DataColumn
        '
        'DataColumn5762
        '
        Me.DataColumn5762 = New System.Data.DataColumn
        '
        'DataColumn5763
        '
        Me.DataColumn5763 = New System.Data.DataColumn
        '
        'DataColumn5764
        '
        Me.DataColumn5764 = New System.Data.DataColumn
        '
        'DataColumn5765
        '
        Me.DataColumn5765 = New System.Data.DataColumn
        '
        'DataColumn3714
        '
        Me.DataColumn3714 = New System.Data.DataColumn
        '
        'DataColumn3715
        '
        Me.DataColumn3715 = New System.Data.DataColumn
        '
        'DataTable53
        '
        Me.DataTable53 = New System.Data.DataTable
        '
        'DataColumn5767
        '
        Me.DataColumn5767 = New System.Data.DataColumn
        '
        'DataColumn5768
        '
        Me.DataColumn5768 = New System.Data.DataColumn
        '
        'DataColumn5769
        '
        Me.DataColumn5769 = New System.Data.DataColumn
        '
        'DataColumn5770
        '
        Me.DataColumn5770 = New System.Data.DataColumn
        '
        'DataColumn5771
        '
        Me.DataColumn5771 = New System.Data.DataColumn
        '
        'DataColumn5772
        '
        Me.DataColumn5772 = New System.Data.DataColumn
        '
        'DataColumn5773
        '
        Me.DataColumn5773 = New System.Data.DataColumn
        '
        'DataColumn5774
        '
        Me.DataColumn5774 = New System.Data.DataColumn
        '
        'DataColumn5775
        '
        Me.DataColumn5775 = New System.Data.DataColumn
        '
        'DataColumn5776
        '
        Me.DataColumn5776 = New System.Data.DataColumn
        '
        'DataColumn5777
        '
        Me.DataColumn5777 = New System.Data.DataColumn
        '
        'DataColumn5778
        '
        Me.DataColumn5778 = New System.Data.DataColumn
        '
        'DataColumn5779
        '
        Me.DataColumn5779 = New System.Data.DataColumn
        '
        'DataColumn5780
        '
        Me.DataColumn5780 = New System.Data.DataColumn
        '
        'DataColumn5781
        '
        Me.DataColumn5781 = New System.Data.DataColumn
        '
        'DataColumn5782
        '
        Me.DataColumn5782 = New System.Data.DataColumn
        '
        'DataColumn5783
        '
        Me.DataColumn5783 = New System.Data.DataColumn
        '
        'DataColumn5784
        '
        Me.DataColumn5784 = New System.Data.DataColumn
        '
        'DataColumn5785
        '
        Me.DataColumn5785 = New System.Data.DataColumn
        '
        'DataColumn5786
        '
        Me.DataColumn5786 = New System.Data.DataColumn
        '
        'DataColumn5787
        '
        Me.DataColumn5787 = New System.Data.DataColumn
        '
        'DataColumn5788
        '
        Me.DataColumn5788 = New System.Data.DataColumn
        '
        'DataColumn5789
        '
        Me.DataColumn5789 = New System.Data.DataColumn
        '
        'DataColumn5790
        '
        Me.DataColumn5790 = New System.Data.DataColumn
        '
        'DataColumn5791
        '
        Me.DataColumn5791 = New System.Data.DataColumn
        '
        'DataColumn5792
        '
        Me.DataColumn5792 = New System.Data.DataColumn
        '
        'Table_Logos_2014
        '
        Me.Table_Logos_2014 = New System.Data.DataTable
        '
        'DataColumn5793
        '
        Me.DataColumn5793 = New System.Data.DataColumn
        '
        'DataColumn5794
        '
        Me.DataColumn5794 = New System.Data.DataColumn
        '
        'DataColumn5795
        '
        Me.DataColumn5795 = New System.Data.DataColumn
        '
        'DataColumn5796
        '
        Me.DataColumn5796 = New System.Data.DataColumn
        '
        'Table_PES_Players_Database_2014
        '
        Me.Table_PES_Players_Database_2014 = New System.Data.DataTable
        '
        'DataColumn5797
        '
        Me.DataColumn5797 = New System.Data.DataColumn
        '
        'DataColumn5798
        '
        Me.DataColumn5798 = New System.Data.DataColumn
        '
        'DataColumn5799
        '
        Me.DataColumn5799 = New System.Data.DataColumn
        '
        'DataColumn5800
        '
        Me.DataColumn5800 = New System.Data.DataColumn
        '
        'DataColumn5801
        '
        Me.DataColumn5801 = New System.Data.DataColumn
        '
        'DataColumn5802
        '
        Me.DataColumn5802 = New System.Data.DataColumn
        '
        'DataColumn5803
        '
        Me.DataColumn5803 = New System.Data.DataColumn
        '
        'DataColumn5804
        '
        Me.DataColumn5804 = New System.Data.DataColumn
        '
        'DataColumn5805
        '
        Me.DataColumn5805 = New System.Data.DataColumn
        '
        'DataColumn5806
        '
        Me.DataColumn5806 = New System.Data.DataColumn
        '
        'DataColumn5807
        '
        Me.DataColumn5807 = New System.Data.DataColumn
        '
        'DataColumn5808
        '
        Me.DataColumn5808 = New System.Data.DataColumn
        '
        'DataColumn5809
        '
        Me.DataColumn5809 = New System.Data.DataColumn
        '
        'DataColumn5810
        '
        Me.DataColumn5810 = New System.Data.DataColumn
        '
        'DataColumn5811
        '
        Me.DataColumn5811 = New System.Data.DataColumn
        '
        'DataColumn5812
        '
        Me.DataColumn5812 = New System.Data.DataColumn
        '
        'DataColumn5813
        '
        Me.DataColumn5813 = New System.Data.DataColumn
        '
        'DataColumn5814
        '
        Me.DataColumn5814 = New System.Data.DataColumn
        '
        'DataColumn5815
        '
        Me.DataColumn5815 = New System.Data.DataColumn
        '
        'DataColumn5816
        '
        Me.DataColumn5816 = New System.Data.DataColumn
        '
        'DataColumn5817
        '
        Me.DataColumn5817 = New System.Data.DataColumn
        '
        'DataColumn5818
        '
        Me.DataColumn5818 = New System.Data.DataColumn
        '
        'DataColumn5819
        '
        Me.DataColumn5819 = New System.Data.DataColumn
        '
        'DataColumn5820
        '
        Me.DataColumn5820 = New System.Data.DataColumn
        '
        'DataColumn5821
        '
        Me.DataColumn5821 = New System.Data.DataColumn
        '
        'DataColumn5822
        '
        Me.DataColumn5822 = New System.Data.DataColumn
        '
        'DataColumn5823
        '
        Me.DataColumn5823 = New System.Data.DataColumn
        '
        'DataColumn5824
        '
        Me.DataColumn5824 = New System.Data.DataColumn
        '
        'DataColumn5825
        '
        Me.DataColumn5825 = New System.Data.DataColumn
        '
        'DataColumn5826
        '
        Me.DataColumn5826 = New System.Data.DataColumn
        '
        'DataColumn5827
        '
        Me.DataColumn5827 = New System.Data.DataColumn
        '
        'DataColumn5828
        '
        Me.DataColumn5828 = New System.Data.DataColumn
        '
        'DataColumn5829
        '
        Me.DataColumn5829 = New System.Data.DataColumn
        '
        'DataColumn5830
        '
        Me.DataColumn5830 = New System.Data.DataColumn
        '
        'DataColumn5831
        '
        Me.DataColumn5831 = New System.Data.DataColumn
        '
        'DataColumn5832
        '
        Me.DataColumn5832 = New System.Data.DataColumn
        '
        'DataColumn5833
        '
        Me.DataColumn5833 = New System.Data.DataColumn
        '
        'DataColumn5834
        '
        Me.DataColumn5834 = New System.Data.DataColumn
        '
        'DataColumn5835
        '
        Me.DataColumn5835 = New System.Data.DataColumn
        '
        'DataColumn5836
        '
        Me.DataColumn5836 = New System.Data.DataColumn
        '
        'DataColumn5837
        '
        Me.DataColumn5837 = New System.Data.DataColumn
        '
        'DataColumn5838
        '
        Me.DataColumn5838 = New System.Data.DataColumn
        '
        'DataColumn5839
        '
        Me.DataColumn5839 = New System.Data.DataColumn
        '
        'DataColumn3701
        '
        Me.DataColumn3701 = New System.Data.DataColumn
        '
        'DataColumn3702
        '
        Me.DataColumn3702 = New System.Data.DataColumn
        '
        'DataColumn3713
        '
        Me.DataColumn3713 = New System.Data.DataColumn
        '
        'Table_ID_Teams_2014
        '
        Me.Table_ID_Teams_2014 = New System.Data.DataTable
        '
        'DataColumn5840
        '
        Me.DataColumn5840 = New System.Data.DataColumn
        '
        'DataColumn5841
        '
        Me.DataColumn5841 = New System.Data.DataColumn
        '
        'DataColumn5842
        '
        Me.DataColumn5842 = New System.Data.DataColumn
        '
        'DataColumn5843
        '
        Me.DataColumn5843 = New System.Data.DataColumn
        '
        'DataColumn5844
        '
        Me.DataColumn5844 = New System.Data.DataColumn
        '
        'DataColumn3696
        '
        Me.DataColumn3696 = New System.Data.DataColumn
        '
        'DataTable57
        '
        Me.DataTable57 = New System.Data.DataTable
        '
        'Table_Callnames_2014
        '
        Me.Table_Callnames_2014 = New System.Data.DataTable
        '
        'DataColumn5845
        '
        Me.DataColumn5845 = New System.Data.DataColumn
        '
        'DataColumn5846
        '
        Me.DataColumn5846 = New System.Data.DataColumn
        '
        'DataColumn5847
        '
        Me.DataColumn5847 = New System.Data.DataColumn
        '
        'DataColumn5848
        '
        Me.DataColumn5848 = New System.Data.DataColumn
        '
        'DataColumn5849
        '
        Me.DataColumn5849 = New System.Data.DataColumn
        '
        'DataColumn5850
        '
        Me.DataColumn5850 = New System.Data.DataColumn
        '
        'DataColumn5851
        '
        Me.DataColumn5851 = New System.Data.DataColumn
        '
        'DataColumn5852
        '
        Me.DataColumn5852 = New System.Data.DataColumn
        '
        'DataColumn5853
        '
        Me.DataColumn5853 = New System.Data.DataColumn
        '
        'DataTable59
        '
        Me.DataTable59 = New System.Data.DataTable
        '
        'DataColumn5854
        '
        Me.DataColumn5854 = New System.Data.DataColumn
        '
        'DataColumn5855
        '
        Me.DataColumn5855 = New System.Data.DataColumn
        '
        'DataColumn5856
        '
        Me.DataColumn5856 = New System.Data.DataColumn
        '
        'DataColumn5857
        '
        Me.DataColumn5857 = New System.Data.DataColumn
        '
        'DataColumn5858
        '
        Me.DataColumn5858 = New System.Data.DataColumn
        '
        'DataColumn5859
        '
        Me.DataColumn5859 = New System.Data.DataColumn
        '
        'DataColumn5860
        '
        Me.DataColumn5860 = New System.Data.DataColumn
        '
        'DataColumn5861
        '
        Me.DataColumn5861 = New System.Data.DataColumn
        '
        'DataColumn5862
        '
        Me.DataColumn5862 = New System.Data.DataColumn
        '
        'DataColumn5863
        '
        Me.DataColumn5863 = New System.Data.DataColumn
        '
        'DataColumn5864
        '
        Me.DataColumn5864 = New System.Data.DataColumn
        '
        'DataColumn5865
        '
        Me.DataColumn5865 = New System.Data.DataColumn
        '
        'DataColumn5866
        '
        Me.DataColumn5866 = New System.Data.DataColumn
        '
        'DataColumn5867
        '
        Me.DataColumn5867 = New System.Data.DataColumn
        '
        'DataColumn5868
        '
        Me.DataColumn5868 = New System.Data.DataColumn
        '
        'DataColumn5869
        '
        Me.DataColumn5869 = New System.Data.DataColumn
        '
        'DataColumn5870
        '
        Me.DataColumn5870 = New System.Data.DataColumn
        '
        'DataColumn5871
        '
        Me.DataColumn5871 = New System.Data.DataColumn
        '
        'DataColumn5872
        '
        Me.DataColumn5872 = New System.Data.DataColumn
        '
        'DataColumn5873
        '
        Me.DataColumn5873 = New System.Data.DataColumn
        '
        'DataColumn5874
        '
        Me.DataColumn5874 = New System.Data.DataColumn
        '
        'DataColumn5875
        '
        Me.DataColumn5875 = New System.Data.DataColumn
        '
        'Table_Boots_2014
        '
        Me.Table_Boots_2014 = New System.Data.DataTable
        '
        'DataColumn5876
        '
        Me.DataColumn5876 = New System.Data.DataColumn
        '
        'DataColumn5877
        '
        Me.DataColumn5877 = New System.Data.DataColumn
        '
        'DataColumn5878
        '
        Me.DataColumn5878 = New System.Data.DataColumn
        '
        'DataColumn5879
        '
        Me.DataColumn5879 = New System.Data.DataColumn
        '
        'DataColumn5880
        '
        Me.DataColumn5880 = New System.Data.DataColumn
        '
        'DataColumn5881
        '
        Me.DataColumn5881 = New System.Data.DataColumn
        '
        'DataColumn5882
        '
        Me.DataColumn5882 = New System.Data.DataColumn
        '
        'DataColumn5883
        '
        Me.DataColumn5883 = New System.Data.DataColumn
        '
        'DataColumn5884
        '
        Me.DataColumn5884 = New System.Data.DataColumn
        '
        'DataColumn5885
        '
        Me.DataColumn5885 = New System.Data.DataColumn
        '
        'DataColumn5886
        '
        Me.DataColumn5886 = New System.Data.DataColumn
        '
        'DataColumn5887
        '
        Me.DataColumn5887 = New System.Data.DataColumn
        '
        'DataColumn5888
        '
        Me.DataColumn5888 = New System.Data.DataColumn
        '
        'Table_Balls_2014
        '
        Me.Table_Balls_2014 = New System.Data.DataTable
        '
        'DataColumn5889
        '
        Me.DataColumn5889 = New System.Data.DataColumn
        '
        'DataColumn5890
        '
        Me.DataColumn5890 = New System.Data.DataColumn
        '
        'DataColumn5891
        '
        Me.DataColumn5891 = New System.Data.DataColumn
        '
        'DataColumn5892
        '
        Me.DataColumn5892 = New System.Data.DataColumn
        '
        'DataColumn5893
        '
        Me.DataColumn5893 = New System.Data.DataColumn
        '
        'DataColumn5894
        '
        Me.DataColumn5894 = New System.Data.DataColumn
        '
        'DataColumn5895
        '
        Me.DataColumn5895 = New System.Data.DataColumn
        '
        'DataColumn5896
        '
        Me.DataColumn5896 = New System.Data.DataColumn
        '
        'DataColumn5897
        '
        Me.DataColumn5897 = New System.Data.DataColumn
        '
        'DataColumn3695
        '
        Me.DataColumn3695 = New System.Data.DataColumn
        '
        'Table_Kits_2014
        '
        Me.Table_Kits_2014 = New System.Data.DataTable
        '
        'DataColumn5898
        '
        Me.DataColumn5898 = New System.Data.DataColumn
        '
        'DataColumn5899
        '
        Me.DataColumn5899 = New System.Data.DataColumn
        '
        'DataColumn5900
        '
        Me.DataColumn5900 = New System.Data.DataColumn
        '
        'DataColumn5901
        '
        Me.DataColumn5901 = New System.Data.DataColumn
        '
        'Table_Teams_Manager_2014
        '
        Me.Table_Teams_Manager_2014 = New System.Data.DataTable
        '
        'DataColumn5902
        '
        Me.DataColumn5902 = New System.Data.DataColumn
        '
        'DataColumn5903
        '
        Me.DataColumn5903 = New System.Data.DataColumn
        '
        'DataColumn5904
        '
        Me.DataColumn5904 = New System.Data.DataColumn
        '
        'DataColumn5905
        '
        Me.DataColumn5905 = New System.Data.DataColumn
        '
        'DataColumn5906
        '
        Me.DataColumn5906 = New System.Data.DataColumn
        '
        'DataColumn5907
        '
        Me.DataColumn5907 = New System.Data.DataColumn
        '
        'DataColumn5908
        '
        Me.DataColumn5908 = New System.Data.DataColumn
        '
        'DataColumn5909
        '
        Me.DataColumn5909 = New System.Data.DataColumn
        '
        'DataColumn5910
        '
        Me.DataColumn5910 = New System.Data.DataColumn
        '
        'DataColumn5911
        '
        Me.DataColumn5911 = New System.Data.DataColumn
        '
        'DataTable66
        '
        Me.DataTable66 = New System.Data.DataTable
        '
        'DataColumn5912
        '
        Me.DataColumn5912 = New System.Data.DataColumn
        '
        'DataColumn5913
        '
        Me.DataColumn5913 = New System.Data.DataColumn
        '
        'DataColumn5914
        '
        Me.DataColumn5914 = New System.Data.DataColumn
        '
        'DataColumn5915
        '
        Me.DataColumn5915 = New System.Data.DataColumn
        '
        'DataColumn5916
        '
        Me.DataColumn5916 = New System.Data.DataColumn
        '
        'DataColumn5917
        '
        Me.DataColumn5917 = New System.Data.DataColumn
        '
        'DataColumn5918
        '
        Me.DataColumn5918 = New System.Data.DataColumn
        '
        'Table_Teams_DB_Datas_2014
        '
        Me.Table_Teams_DB_Datas_2014 = New System.Data.DataTable
        '
        'DataColumn5919
        '
        Me.DataColumn5919 = New System.Data.DataColumn
        '
        'DataColumn5920
        '
        Me.DataColumn5920 = New System.Data.DataColumn
        '
        'DataColumn5921
        '
        Me.DataColumn5921 = New System.Data.DataColumn
        '
        'Table_Leagues_Structure_2014
        '
        Me.Table_Leagues_Structure_2014 = New System.Data.DataTable
        '
        'DataColumn5922
        '
        Me.DataColumn5922 = New System.Data.DataColumn
        '
        'DataColumn5923
        '
        Me.DataColumn5923 = New System.Data.DataColumn
        '
        'Table_Formations_2014
        '
        Me.Table_Formations_2014 = New System.Data.DataTable
        '
        'DataColumn5924
        '
        Me.DataColumn5924 = New System.Data.DataColumn
        '
        'DataColumn5925
        '
        Me.DataColumn5925 = New System.Data.DataColumn
        '
        'DataColumn5926
        '
        Me.DataColumn5926 = New System.Data.DataColumn
        '
        'DataColumn5927
        '
        Me.DataColumn5927 = New System.Data.DataColumn
        '
        'DataColumn5928
        '
        Me.DataColumn5928 = New System.Data.DataColumn
        '
        'DataColumn5929
        '
        Me.DataColumn5929 = New System.Data.DataColumn
        '
        'DataColumn5930
        '
        Me.DataColumn5930 = New System.Data.DataColumn
        '
        'DataColumn5931
        '
        Me.DataColumn5931 = New System.Data.DataColumn
        '
        'DataColumn5932
        '
        Me.DataColumn5932 = New System.Data.DataColumn
        '
        'DataColumn5933
        '
        Me.DataColumn5933 = New System.Data.DataColumn
        '
        'DataColumn5934
        '
        Me.DataColumn5934 = New System.Data.DataColumn
        '
        'DataColumn5935
        '
        Me.DataColumn5935 = New System.Data.DataColumn
        '
        'DataColumn5936
        '
        Me.DataColumn5936 = New System.Data.DataColumn
        '
        'DataColumn5937
        '
        Me.DataColumn5937 = New System.Data.DataColumn
        '
        'DataColumn5938
        '
        Me.DataColumn5938 = New System.Data.DataColumn
        '
        'DataColumn5939
        '
        Me.DataColumn5939 = New System.Data.DataColumn
        '
        'DataColumn5940
        '
        Me.DataColumn5940 = New System.Data.DataColumn
        '
        'DataColumn5941
        '
        Me.DataColumn5941 = New System.Data.DataColumn
        '
        'DataColumn5942
        '
        Me.DataColumn5942 = New System.Data.DataColumn
        '
        'DataColumn5943
        '
        Me.DataColumn5943 = New System.Data.DataColumn
        '
        'DataColumn5944
        '
        Me.DataColumn5944 = New System.Data.DataColumn
        '
        'DataColumn5945
        '
        Me.DataColumn5945 = New System.Data.DataColumn
        '
        'DataColumn5946
        '
        Me.DataColumn5946 = New System.Data.DataColumn
        '
        'DataColumn5947
        '
        Me.DataColumn5947 = New System.Data.DataColumn
        '
        'DataColumn5948
        '
        Me.DataColumn5948 = New System.Data.DataColumn
        '
        'DataColumn5949
        '
        Me.DataColumn5949 = New System.Data.DataColumn
        '
        'DataColumn5950
        '
        Me.DataColumn5950 = New System.Data.DataColumn
        '
        'DataColumn5951
        '
        Me.DataColumn5951 = New System.Data.DataColumn
        '
        'DataColumn5952
        '
        Me.DataColumn5952 = New System.Data.DataColumn
        '
        'DataColumn5953
        '
        Me.DataColumn5953 = New System.Data.DataColumn
        '
        'DataColumn5954
        '
        Me.DataColumn5954 = New System.Data.DataColumn
        '
        'DataColumn5955
        '
        Me.DataColumn5955 = New System.Data.DataColumn
        '
        'DataColumn5956
        '
        Me.DataColumn5956 = New System.Data.DataColumn
        '
        'DataColumn5957
        '
        Me.DataColumn5957 = New System.Data.DataColumn
        '
        'DataColumn5958
        '
        Me.DataColumn5958 = New System.Data.DataColumn
        '
        'DataColumn5959
        '
        Me.DataColumn5959 = New System.Data.DataColumn
        '
        'DataColumn5960
        '
        Me.DataColumn5960 = New System.Data.DataColumn
        '
        'DataColumn5961
        '
        Me.DataColumn5961 = New System.Data.DataColumn
        '
        'DataColumn5962
        '
        Me.DataColumn5962 = New System.Data.DataColumn
        '
        'DataColumn5963
        '
        Me.DataColumn5963 = New System.Data.DataColumn
        '
        'DataColumn5964
        '
        Me.DataColumn5964 = New System.Data.DataColumn
        '
        'DataColumn5966
        '
        Me.DataColumn5966 = New System.Data.DataColumn
        '
        'DataColumn5967
        '
        Me.DataColumn5967 = New System.Data.DataColumn
        '
        'DataColumn5968
        '
        Me.DataColumn5968 = New System.Data.DataColumn
        '
        'DataColumn5970
        '
        Me.DataColumn5970 = New System.Data.DataColumn
        '
        'DataColumn5971
        '
        Me.DataColumn5971 = New System.Data.DataColumn
        '
        'DataColumn5972
        '
        Me.DataColumn5972 = New System.Data.DataColumn
        '
        'DataColumn5974
        '
        Me.DataColumn5974 = New System.Data.DataColumn
        '
        'DataColumn5975
        '
        Me.DataColumn5975 = New System.Data.DataColumn
        '
        'DataColumn5976
        '
        Me.DataColumn5976 = New System.Data.DataColumn
        '
        'DataColumn5977
        '
        Me.DataColumn5977 = New System.Data.DataColumn
        '
        'DataColumn5978
        '
        Me.DataColumn5978 = New System.Data.DataColumn
        '
        'DataColumn5979
        '
        Me.DataColumn5979 = New System.Data.DataColumn
        '
        'DataColumn5980
        '
        Me.DataColumn5980 = New System.Data.DataColumn
        '
        'DataColumn5981
        '
        Me.DataColumn5981 = New System.Data.DataColumn
        '
        'DataColumn5982
        '
        Me.DataColumn5982 = New System.Data.DataColumn
        '
        'DataColumn5983
        '
        Me.DataColumn5983 = New System.Data.DataColumn
        '
        'DataColumn5984
        '
        Me.DataColumn5984 = New System.Data.DataColumn
        '
        'DataColumn5985
        '
        Me.DataColumn5985 = New System.Data.DataColumn
        '
        'DataColumn5986
        '
        Me.DataColumn5986 = New System.Data.DataColumn
        '
        'DataColumn5987
        '
        Me.DataColumn5987 = New System.Data.DataColumn
        '
        'DataColumn5988
        '
        Me.DataColumn5988 = New System.Data.DataColumn
        '
        'DataColumn5990
        '
        Me.DataColumn5990 = New System.Data.DataColumn
        '
        'DataColumn5991
        '
        Me.DataColumn5991 = New System.Data.DataColumn
        '
        'DataColumn5992
        '
        Me.DataColumn5992 = New System.Data.DataColumn
        '
        'Table_Rosters_2014
        '
        Me.Table_Rosters_2014 = New System.Data.DataTable
        '
        'DataColumn5993
        '
        Me.DataColumn5993 = New System.Data.DataColumn
        '
        'DataColumn5994
        '
        Me.DataColumn5994 = New System.Data.DataColumn
        '
        'Table_CL_Kits_2014
        '
        Me.Table_CL_Kits_2014 = New System.Data.DataTable
        '
        'DataColumn5995
        '
        Me.DataColumn5995 = New System.Data.DataColumn
        '
        'DataColumn5996
        '
        Me.DataColumn5996 = New System.Data.DataColumn
        '
        'DataColumn5997
        '
        Me.DataColumn5997 = New System.Data.DataColumn
        '
        'DataColumn5998
        '
        Me.DataColumn5998 = New System.Data.DataColumn
        '
        'DataColumn5999
        '
        Me.DataColumn5999 = New System.Data.DataColumn
        '
        'DataColumn6000
        '
        Me.DataColumn6000 = New System.Data.DataColumn
        '
        'DataColumn6001
        '
        Me.DataColumn6001 = New System.Data.DataColumn
        '
        'DataColumn6002
        '
        Me.DataColumn6002 = New System.Data.DataColumn
        '
        'DataColumn6003
        '
        Me.DataColumn6003 = New System.Data.DataColumn
        '
        'DataColumn6004
        '
        Me.DataColumn6004 = New System.Data.DataColumn
        '
        'DataColumn6005
        '
        Me.DataColumn6005 = New System.Data.DataColumn
        '
        'DataColumn6006
        '
        Me.DataColumn6006 = New System.Data.DataColumn
        '
        'DataColumn6007
        '
        Me.DataColumn6007 = New System.Data.DataColumn
        '
        'DataColumn6008
        '
        Me.DataColumn6008 = New System.Data.DataColumn
        '
        'DataColumn6009
        '
        Me.DataColumn6009 = New System.Data.DataColumn
        '
        'DataColumn6010
        '
        Me.DataColumn6010 = New System.Data.DataColumn
        '
        'DataColumn6011
        '
        Me.DataColumn6011 = New System.Data.DataColumn
        '
        'DataColumn6012
        '
        Me.DataColumn6012 = New System.Data.DataColumn
        '
        'DataColumn6013
        '
        Me.DataColumn6013 = New System.Data.DataColumn
        '
        'DataColumn6014
        '
        Me.DataColumn6014 = New System.Data.DataColumn
        '
        'DataColumn6015
        '
        Me.DataColumn6015 = New System.Data.DataColumn
        '
        'DataColumn6016
        '
        Me.DataColumn6016 = New System.Data.DataColumn
        '
        'DataColumn6017
        '
        Me.DataColumn6017 = New System.Data.DataColumn
        '
        'DataColumn6018
        '
        Me.DataColumn6018 = New System.Data.DataColumn
        '
        'DataColumn6019
        '
        Me.DataColumn6019 = New System.Data.DataColumn
        '
        'DataColumn6020
        '
        Me.DataColumn6020 = New System.Data.DataColumn
        '
        'DataColumn6021
        '
        Me.DataColumn6021 = New System.Data.DataColumn
        '
        'DataColumn6022
        '
        Me.DataColumn6022 = New System.Data.DataColumn
        '
        'DataColumn6023
        '
        Me.DataColumn6023 = New System.Data.DataColumn
        '
        'DataColumn6024
        '
        Me.DataColumn6024 = New System.Data.DataColumn
        '
        'DataColumn6025
        '
        Me.DataColumn6025 = New System.Data.DataColumn
        '
        'DataColumn6026
        '
        Me.DataColumn6026 = New System.Data.DataColumn
        '
        'DataColumn6027
        '
        Me.DataColumn6027 = New System.Data.DataColumn
        '
        'DataColumn6028
        '
        Me.DataColumn6028 = New System.Data.DataColumn
        '
        'DataColumn6029
        '
        Me.DataColumn6029 = New System.Data.DataColumn
        '
        'DataColumn6030
        '
        Me.DataColumn6030 = New System.Data.DataColumn
        '
        'DataColumn6031
        '
        Me.DataColumn6031 = New System.Data.DataColumn
        '
        'DataColumn6032
        '
        Me.DataColumn6032 = New System.Data.DataColumn
        '
        'DataColumn6033
        '
        Me.DataColumn6033 = New System.Data.DataColumn
        '
        'DataColumn6034
        '
        Me.DataColumn6034 = New System.Data.DataColumn
        '
        'DataColumn6035
        '
        Me.DataColumn6035 = New System.Data.DataColumn
        '
        'DataColumn6036
        '
        Me.DataColumn6036 = New System.Data.DataColumn
        '
        'DataColumn6037
        '
        Me.DataColumn6037 = New System.Data.DataColumn
        '
        'DataColumn6038
        '
        Me.DataColumn6038 = New System.Data.DataColumn
        '
        'DataColumn6039
        '
        Me.DataColumn6039 = New System.Data.DataColumn
        '
        'DataColumn6040
        '
        Me.DataColumn6040 = New System.Data.DataColumn
        '
        'DataColumn6041
        '
        Me.DataColumn6041 = New System.Data.DataColumn
        '
        'DataColumn6042
        '
        Me.DataColumn6042 = New System.Data.DataColumn
        '
        'DataColumn6043
        '
        Me.DataColumn6043 = New System.Data.DataColumn
        '
        'DataColumn6044
        '
        Me.DataColumn6044 = New System.Data.DataColumn
        '
        'DataColumn6045
        '
        Me.DataColumn6045 = New System.Data.DataColumn
        '
        'DataColumn6046
        '
        Me.DataColumn6046 = New System.Data.DataColumn
        '
        'DataColumn6047
        '
        Me.DataColumn6047 = New System.Data.DataColumn
        '
        'DataColumn6048
        '
        Me.DataColumn6048 = New System.Data.DataColumn
        '
        'DataColumn6049
        '
        Me.DataColumn6049 = New System.Data.DataColumn
        '
        'DataColumn6050
        '
        Me.DataColumn6050 = New System.Data.DataColumn
        '
        'DataColumn6051
        '
        Me.DataColumn6051 = New System.Data.DataColumn
        '
        'DataColumn6052
        '
        Me.DataColumn6052 = New System.Data.DataColumn
        '
        'DataColumn6053
        '
        Me.DataColumn6053 = New System.Data.DataColumn
        '
        'DataColumn6054
        '
        Me.DataColumn6054 = New System.Data.DataColumn
        '
        'DataColumn6055
        '
        Me.DataColumn6055 = New System.Data.DataColumn
        '
        'DataColumn6056
        '
        Me.DataColumn6056 = New System.Data.DataColumn
        '
        'DataColumn6057
        '
        Me.DataColumn6057 = New System.Data.DataColumn
        '
        'DataColumn6058
        '
        Me.DataColumn6058 = New System.Data.DataColumn
        '
        'DataColumn6059
        '
        Me.DataColumn6059 = New System.Data.DataColumn
        '
        'DataColumn6060
        '
        Me.DataColumn6060 = New System.Data.DataColumn
        '
        'DataColumn6061
        '
        Me.DataColumn6061 = New System.Data.DataColumn
        '
        'DataColumn6062
        '
        Me.DataColumn6062 = New System.Data.DataColumn
        '
        'DataColumn6063
        '
        Me.DataColumn6063 = New System.Data.DataColumn
        '
        'DataColumn6064
        '
        Me.DataColumn6064 = New System.Data.DataColumn
        '
        'DataColumn6065
        '
        Me.DataColumn6065 = New System.Data.DataColumn
        '
        'DataColumn6066
        '
        Me.DataColumn6066 = New System.Data.DataColumn
        '
        'DataColumn6067
        '
        Me.DataColumn6067 = New System.Data.DataColumn
        '
        'DataColumn6068
        '
        Me.DataColumn6068 = New System.Data.DataColumn
        '
        'DataColumn6069
        '
        Me.DataColumn6069 = New System.Data.DataColumn
        '
        'DataColumn6070
        '
        Me.DataColumn6070 = New System.Data.DataColumn
        '
        'DataColumn6071
        '
        Me.DataColumn6071 = New System.Data.DataColumn
        '
        'DataColumn6072
        '
        Me.DataColumn6072 = New System.Data.DataColumn
        '
        'DataColumn6073
        '
        Me.DataColumn6073 = New System.Data.DataColumn
        '
        'DataColumn6074
        '
        Me.DataColumn6074 = New System.Data.DataColumn
        '
        'DataColumn6075
        '
        Me.DataColumn6075 = New System.Data.DataColumn
        '
        'DataColumn6076
        '
        Me.DataColumn6076 = New System.Data.DataColumn
        '
        'DataColumn6077
        '
        Me.DataColumn6077 = New System.Data.DataColumn
        '
        'DataColumn6078
        '
        Me.DataColumn6078 = New System.Data.DataColumn
        '
        'DataColumn6079
        '
        Me.DataColumn6079 = New System.Data.DataColumn
        '
        'DataColumn6080
        '
        Me.DataColumn6080 = New System.Data.DataColumn
        '
        'DataColumn6081
        '
        Me.DataColumn6081 = New System.Data.DataColumn
        '
        'DataColumn6082
        '
        Me.DataColumn6082 = New System.Data.DataColumn
        '
        'Table_PES_Teams_Database_2014
        '
        Me.Table_PES_Teams_Database_2014 = New System.Data.DataTable
        '
        'DataColumn6083
        '
        Me.DataColumn6083 = New System.Data.DataColumn
        '
        'DataColumn6084
        '
        Me.DataColumn6084 = New System.Data.DataColumn
        '
        'DataColumn6085
        '
        Me.DataColumn6085 = New System.Data.DataColumn
        '
        'DataColumn6086
        '
        Me.DataColumn6086 = New System.Data.DataColumn
        '
        'DataColumn6087
        '
        Me.DataColumn6087 = New System.Data.DataColumn
        '
        'DataColumn6088
        '
        Me.DataColumn6088 = New System.Data.DataColumn
        '
        'DataColumn6089
        '
        Me.DataColumn6089 = New System.Data.DataColumn
        '
        'DataColumn6090
        '
        Me.DataColumn6090 = New System.Data.DataColumn
        '
        'DataColumn6091
        '
        Me.DataColumn6091 = New System.Data.DataColumn
        '
        'DataColumn6092
        '
        Me.DataColumn6092 = New System.Data.DataColumn
        '
        'DataColumn6093
        '
        Me.DataColumn6093 = New System.Data.DataColumn
        '
        'DataColumn6094
        '
        Me.DataColumn6094 = New System.Data.DataColumn
        '
        'DataColumn6095
        '
        Me.DataColumn6095 = New System.Data.DataColumn
        '
        'DataColumn6096
        '
        Me.DataColumn6096 = New System.Data.DataColumn
        '
        'DataColumn6097
        '
        Me.DataColumn6097 = New System.Data.DataColumn
        '
        'DataColumn6098
        '
        Me.DataColumn6098 = New System.Data.DataColumn
        '
        'DataColumn3703
        '
        Me.DataColumn3703 = New System.Data.DataColumn
        '
        'DataColumn3704
        '
        Me.DataColumn3704 = New System.Data.DataColumn
        '
        'Table_Players_Appearance_2014
        '
        Me.Table_Players_Appearance_2014 = New System.Data.DataTable
        '
        'DataColumn3708
        '
        Me.DataColumn3708 = New System.Data.DataColumn
        '
        'DataColumn3709
        '
        Me.DataColumn3709 = New System.Data.DataColumn
        '
        'Table_Real_Faces_2014
        '
        Me.Table_Real_Faces_2014 = New System.Data.DataTable
        '
        'DataColumn3710
        '
        Me.DataColumn3710 = New System.Data.DataColumn
        '
        'DataColumn3711
        '
        Me.DataColumn3711 = New System.Data.DataColumn
        '
        'DataColumn3712
        '
        Me.DataColumn3712 = New System.Data.DataColumn
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.GroupBox57.SuspendLayout()
        CType(Me.NumericUpDown80, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage13.SuspendLayout()
        Me.TabControl5.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage15.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown40, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage17.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage18.SuspendLayout()
        Me.TabControl6.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage22.SuspendLayout()
        CType(Me.DataGridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage23.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        CType(Me.NumericUpDown41, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabControl7.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown46, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox49.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        Me.GroupBox52.SuspendLayout()
        Me.GroupBox53.SuspendLayout()
        Me.GroupBox54.SuspendLayout()
        CType(Me.NumericUpDown47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown50, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage25.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox55.SuspendLayout()
        Me.GroupBox56.SuspendLayout()
        CType(Me.NumericUpDown51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown79, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage27.SuspendLayout()
        Me.TabControl8.SuspendLayout()
        Me.TabPage28.SuspendLayout()
        Me.GroupBox58.SuspendLayout()
        Me.GroupBox59.SuspendLayout()
        Me.TabPage29.SuspendLayout()
        Me.TabPage30.SuspendLayout()
        Me.GroupBox60.SuspendLayout()
        Me.TabPage31.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox61.SuspendLayout()
        Me.GroupBox62.SuspendLayout()
        Me.GroupBox63.SuspendLayout()
        Me.GroupBox64.SuspendLayout()
        Me.GroupBox65.SuspendLayout()
        Me.GroupBox68.SuspendLayout()
        Me.GroupBox69.SuspendLayout()
        Me.GroupBox70.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox73.SuspendLayout()
        Me.GroupBox74.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage48.SuspendLayout()
        Me.GroupBox129.SuspendLayout()
        Me.GroupBox130.SuspendLayout()
        Me.TabPage49.SuspendLayout()
        Me.GroupBox131.SuspendLayout()
        Me.GroupBox132.SuspendLayout()
        Me.GroupBox133.SuspendLayout()
        Me.GroupBox134.SuspendLayout()
        Me.TabPage50.SuspendLayout()
        Me.GroupBox135.SuspendLayout()
        Me.GroupBox136.SuspendLayout()
        CType(Me.DataSet_OF_2011, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTMPImport_OF2_2011, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtStadiums, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtLeagues, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Players_2011, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_2011, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTmpOF1_2011, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTmp_OF2_2011, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationListPlayer_2011, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableNationalite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableChants, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableLogos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableIDPlayers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableIDTeams, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableXls, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableCallnames, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tableFMtoPES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableBoots, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableBalls, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableKits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_Manager_2011, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_Location, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_DB_Datas_2011, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Leagues_OF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet_OF_2009, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTmpImportOF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtstadiumsOF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DtLeaguesOF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Players_2009, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_2009, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTmpOF1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTmpOF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationListPlayerOF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableNationaliteOF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableShowOF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDMLMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxStadeML, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLogo128ML, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLogo64ML, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUDPrecDrib, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet_OF_2010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTmp_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Players_2010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_2010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTMPImport_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationListPlayer_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_Manager_2010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_DB_Datas_2010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox188.SuspendLayout()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown97, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet_OF_2012, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTmpImport_OF2_2012, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Stadiums_2012_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Leagues_2012, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Players_2012, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_2012, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTmpOF1_2012, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTmp_OF2_2012, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationListPlayer_2012_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Nationalites_2012_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Chants_2012_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Logos_2012_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_ID_Teams_2012_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Callnames_2012_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Kits_2012, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_Manager_2012, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_Location_2012_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_DB_Datas_2012, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Leagues_Structure_2012_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Formations_2012_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Rosters_2012, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet_OF_2008, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Players_2008, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_2008, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTmp_2008, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationListPlayer_2008, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableNationalite_2008, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet_OF_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTmp_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Stadiums_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Leagues_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Players_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTmp1_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTmp2_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationListPlayer_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Nationalites_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Chants_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Logos_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_PES_Players_Database_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_ID_Teams_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Callnames_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Boots_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Balls_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Kits_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_Manager_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_Location_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_DB_Datas_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Leagues_Structure_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Formations_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Rosters_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_CL_Kits_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_PES_Teams_Database_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet_Divers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Faces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Open_IMG_File, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Open_IMG2_File, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Leagues_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Nationalities_DB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Logos_128, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Banners_Preview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Locked_Players, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Players, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_GDB_Uni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_PES2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet_OF2_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTMPImport_OF2_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Players_2013_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_2013_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTmpOF1_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTmp_OF2_2013, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationListPlayer_2013_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Kits_2013_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Leagues_2013_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Formations_2013_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Rosters_2013_OF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet_OF_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTmp_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Stadiums_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Leagues_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Players_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTmp1_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationTmp2_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFormationListPlayer_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Nationalites_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Logos_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_PES_Players_Database_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_ID_Teams_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Callnames_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Boots_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Balls_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Kits_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_Manager_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Teams_DB_Datas_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Leagues_Structure_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Formations_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Rosters_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_CL_Kits_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_PES_Teams_Database_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Players_Appearance_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table_Real_Faces_2014, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(215, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "ID"
        '
        'MenuStrip
        '
        Me.MenuStrip.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ToolsMenu, Me.OptionsMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip.Size = New System.Drawing.Size(1015, 24)
        Me.MenuStrip.TabIndex = 14
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Database_Mode_ToolStripMenuItem, Me.ToolStripSeparator1, Me.Kitserver_Mode_ToolStripMenuItem, Me.ToolStripSeparator3, Me.OpenToolStripMenuItem, Me.OpenOF2_ToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "&File"
        '
        'Database_Mode_ToolStripMenuItem
        '
        Me.Database_Mode_ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenSelectFolderToolStripMenuItem, Me.OpenWithPresetFolderToolStripMenuItem, Me.ToolStripSeparator13, Me.SaveDatabaseToolStripMenuItem, Me.ToolStripSeparator14, Me.LoadCopaLibertadores2012DataToolStripMenuItem, Me.LoadCopaLibertadores2013DataUpdateToolStripMenuItem})
        Me.Database_Mode_ToolStripMenuItem.Enabled = False
        Me.Database_Mode_ToolStripMenuItem.Image = Global.PelsaVan.My.Resources.Resources.Database_16
        Me.Database_Mode_ToolStripMenuItem.Name = "Database_Mode_ToolStripMenuItem"
        Me.Database_Mode_ToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.Database_Mode_ToolStripMenuItem.Text = "Database Mode"
        '
        'OpenSelectFolderToolStripMenuItem
        '
        Me.OpenSelectFolderToolStripMenuItem.Image = Global.PelsaVan.My.Resources.Resources.Database_Open_Select_16
        Me.OpenSelectFolderToolStripMenuItem.Name = "OpenSelectFolderToolStripMenuItem"
        Me.OpenSelectFolderToolStripMenuItem.Size = New System.Drawing.Size(351, 22)
        Me.OpenSelectFolderToolStripMenuItem.Text = "Open Database - Select Folder"
        '
        'OpenWithPresetFolderToolStripMenuItem
        '
        Me.OpenWithPresetFolderToolStripMenuItem.Image = Global.PelsaVan.My.Resources.Resources.Database_Open_Preset
        Me.OpenWithPresetFolderToolStripMenuItem.Name = "OpenWithPresetFolderToolStripMenuItem"
        Me.OpenWithPresetFolderToolStripMenuItem.Size = New System.Drawing.Size(351, 22)
        Me.OpenWithPresetFolderToolStripMenuItem.Text = "Open Database With Preset Folder"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(348, 6)
        '
        'SaveDatabaseToolStripMenuItem
        '
        Me.SaveDatabaseToolStripMenuItem.Enabled = False
        Me.SaveDatabaseToolStripMenuItem.Image = Global.PelsaVan.My.Resources.Resources.Database_Save_16
        Me.SaveDatabaseToolStripMenuItem.Name = "SaveDatabaseToolStripMenuItem"
        Me.SaveDatabaseToolStripMenuItem.Size = New System.Drawing.Size(351, 22)
        Me.SaveDatabaseToolStripMenuItem.Text = "Save Database"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(348, 6)
        '
        'LoadCopaLibertadores2012DataToolStripMenuItem
        '
        Me.LoadCopaLibertadores2012DataToolStripMenuItem.Enabled = False
        Me.LoadCopaLibertadores2012DataToolStripMenuItem.Name = "LoadCopaLibertadores2012DataToolStripMenuItem"
        Me.LoadCopaLibertadores2012DataToolStripMenuItem.Size = New System.Drawing.Size(351, 22)
        Me.LoadCopaLibertadores2012DataToolStripMenuItem.Text = "Load Copa Libertadores 2012 Data"
        '
        'LoadCopaLibertadores2013DataUpdateToolStripMenuItem
        '
        Me.LoadCopaLibertadores2013DataUpdateToolStripMenuItem.Enabled = False
        Me.LoadCopaLibertadores2013DataUpdateToolStripMenuItem.Name = "LoadCopaLibertadores2013DataUpdateToolStripMenuItem"
        Me.LoadCopaLibertadores2013DataUpdateToolStripMenuItem.Size = New System.Drawing.Size(351, 22)
        Me.LoadCopaLibertadores2013DataUpdateToolStripMenuItem.Text = "Load Copa Libertadores 2013 Data (Update DLC 5.00)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(236, 6)
        '
        'Kitserver_Mode_ToolStripMenuItem
        '
        Me.Kitserver_Mode_ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionFileKitserverFilesToolStripMenuItem, Me.SaveFilesToolStripMenuItem, Me.ToolStripSeparator9, Me.BaseGameToolStripMenuItem1, Me.DLC100AndAfterToolStripMenuItem})
        Me.Kitserver_Mode_ToolStripMenuItem.Enabled = False
        Me.Kitserver_Mode_ToolStripMenuItem.Image = Global.PelsaVan.My.Resources.Resources.ks13_16
        Me.Kitserver_Mode_ToolStripMenuItem.Name = "Kitserver_Mode_ToolStripMenuItem"
        Me.Kitserver_Mode_ToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.Kitserver_Mode_ToolStripMenuItem.Text = "Kitserver Mode"
        '
        'OptionFileKitserverFilesToolStripMenuItem
        '
        Me.OptionFileKitserverFilesToolStripMenuItem.Image = Global.PelsaVan.My.Resources.Resources.open
        Me.OptionFileKitserverFilesToolStripMenuItem.Name = "OptionFileKitserverFilesToolStripMenuItem"
        Me.OptionFileKitserverFilesToolStripMenuItem.Size = New System.Drawing.Size(380, 22)
        Me.OptionFileKitserverFilesToolStripMenuItem.Text = "Open Option File + Kitserver Files (Preset Folders ans Files)"
        '
        'SaveFilesToolStripMenuItem
        '
        Me.SaveFilesToolStripMenuItem.Enabled = False
        Me.SaveFilesToolStripMenuItem.Image = Global.PelsaVan.My.Resources.Resources.Save_Files_16
        Me.SaveFilesToolStripMenuItem.Name = "SaveFilesToolStripMenuItem"
        Me.SaveFilesToolStripMenuItem.Size = New System.Drawing.Size(380, 22)
        Me.SaveFilesToolStripMenuItem.Text = "Save Files"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(377, 6)
        '
        'BaseGameToolStripMenuItem1
        '
        Me.BaseGameToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenSelectKitserverFolderToolStripMenuItem1, Me.OpenWithPresetKitserverFolderToolStripMenuItem1, Me.SaveFilesToolStripMenuItem1, Me.ToolStripSeparator11, Me.LoadCopaLibertadoresDataToolStripMenuItem, Me.SaveCopaLibertadoresDataToolStripMenuItem})
        Me.BaseGameToolStripMenuItem1.Name = "BaseGameToolStripMenuItem1"
        Me.BaseGameToolStripMenuItem1.Size = New System.Drawing.Size(380, 22)
        Me.BaseGameToolStripMenuItem1.Text = "Base Game ..."
        '
        'OpenSelectKitserverFolderToolStripMenuItem1
        '
        Me.OpenSelectKitserverFolderToolStripMenuItem1.Image = Global.PelsaVan.My.Resources.Resources.Folder_Open_16
        Me.OpenSelectKitserverFolderToolStripMenuItem1.Name = "OpenSelectKitserverFolderToolStripMenuItem1"
        Me.OpenSelectKitserverFolderToolStripMenuItem1.Size = New System.Drawing.Size(248, 22)
        Me.OpenSelectKitserverFolderToolStripMenuItem1.Text = "Open - Select Kitserver Folder"
        '
        'OpenWithPresetKitserverFolderToolStripMenuItem1
        '
        Me.OpenWithPresetKitserverFolderToolStripMenuItem1.Image = Global.PelsaVan.My.Resources.Resources.Folder_Preset_16
        Me.OpenWithPresetKitserverFolderToolStripMenuItem1.Name = "OpenWithPresetKitserverFolderToolStripMenuItem1"
        Me.OpenWithPresetKitserverFolderToolStripMenuItem1.Size = New System.Drawing.Size(248, 22)
        Me.OpenWithPresetKitserverFolderToolStripMenuItem1.Text = "Open with Preset Kitserver Folder"
        '
        'SaveFilesToolStripMenuItem1
        '
        Me.SaveFilesToolStripMenuItem1.Enabled = False
        Me.SaveFilesToolStripMenuItem1.Image = Global.PelsaVan.My.Resources.Resources.Save_Files_16
        Me.SaveFilesToolStripMenuItem1.Name = "SaveFilesToolStripMenuItem1"
        Me.SaveFilesToolStripMenuItem1.Size = New System.Drawing.Size(248, 22)
        Me.SaveFilesToolStripMenuItem1.Text = "Save Files"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(245, 6)
        '
        'LoadCopaLibertadoresDataToolStripMenuItem
        '
        Me.LoadCopaLibertadoresDataToolStripMenuItem.Name = "LoadCopaLibertadoresDataToolStripMenuItem"
        Me.LoadCopaLibertadoresDataToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.LoadCopaLibertadoresDataToolStripMenuItem.Text = "Load Copa Libertadores Data"
        '
        'SaveCopaLibertadoresDataToolStripMenuItem
        '
        Me.SaveCopaLibertadoresDataToolStripMenuItem.Name = "SaveCopaLibertadoresDataToolStripMenuItem"
        Me.SaveCopaLibertadoresDataToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.SaveCopaLibertadoresDataToolStripMenuItem.Text = "Save Copa Libertadores Data"
        '
        'DLC100AndAfterToolStripMenuItem
        '
        Me.DLC100AndAfterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenSelectKitserverFolderToolStripMenuItem2, Me.OpenWithPresetKitserverFolderToolStripMenuItem2, Me.SaveFilesToolStripMenuItem2, Me.ToolStripSeparator12, Me.LoadCopaLibertadoresDataToolStripMenuItem1, Me.SaveCopaLibertadoresDataToolStripMenuItem1})
        Me.DLC100AndAfterToolStripMenuItem.Name = "DLC100AndAfterToolStripMenuItem"
        Me.DLC100AndAfterToolStripMenuItem.Size = New System.Drawing.Size(380, 22)
        Me.DLC100AndAfterToolStripMenuItem.Text = "DLC 1.00 and after ..."
        '
        'OpenSelectKitserverFolderToolStripMenuItem2
        '
        Me.OpenSelectKitserverFolderToolStripMenuItem2.Image = Global.PelsaVan.My.Resources.Resources.Folder_Open_16
        Me.OpenSelectKitserverFolderToolStripMenuItem2.Name = "OpenSelectKitserverFolderToolStripMenuItem2"
        Me.OpenSelectKitserverFolderToolStripMenuItem2.Size = New System.Drawing.Size(248, 22)
        Me.OpenSelectKitserverFolderToolStripMenuItem2.Text = "Open - Select Kitserver Folder"
        '
        'OpenWithPresetKitserverFolderToolStripMenuItem2
        '
        Me.OpenWithPresetKitserverFolderToolStripMenuItem2.Image = Global.PelsaVan.My.Resources.Resources.Folder_Preset_16
        Me.OpenWithPresetKitserverFolderToolStripMenuItem2.Name = "OpenWithPresetKitserverFolderToolStripMenuItem2"
    End Sub

End Class
